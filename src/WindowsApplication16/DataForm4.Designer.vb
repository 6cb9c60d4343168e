Option Strict Off
Option Explicit On

Partial Class DataForm4
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblDestinatario As System.Windows.Forms.Label
    Friend WithEvents editDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents obja12 As WindowsApplication16.a12
    Friend WithEvents lblOggetto As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents editOggetto As System.Windows.Forms.TextBox
    Friend WithEvents editLocazione As System.Windows.Forms.TextBox
    Friend WithEvents lblLocazione As System.Windows.Forms.Label
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridBoolColumn1 As System.Windows.Forms.DataGridBoolColumn
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents a7 As WindowsApplication16.DataSet7
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents a71 As WindowsApplication16.DataSet7
    Friend WithEvents editCategoria As System.Windows.Forms.TextBox
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DataForm4))
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.obja12 = New WindowsApplication16.a12
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.a7 = New WindowsApplication16.DataSet7
        Me.a71 = New WindowsApplication16.DataSet7
        Me.lblCategoria = New System.Windows.Forms.Label
        Me.editCategoria = New System.Windows.Forms.TextBox
        Me.lblDestinatario = New System.Windows.Forms.Label
        Me.editDestinatario = New System.Windows.Forms.TextBox
        Me.lblOggetto = New System.Windows.Forms.Label
        Me.editOggetto = New System.Windows.Forms.TextBox
        Me.lblLocazione = New System.Windows.Forms.Label
        Me.editLocazione = New System.Windows.Forms.TextBox
        Me.btnNavFirst = New System.Windows.Forms.Button
        Me.btnNavPrev = New System.Windows.Forms.Button
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.btnNavNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.obja12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.a7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.a71, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Categoria, Destinatario, ID, Locazione, Oggetto FROM Archivio"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=C" & _
        ":\Allstore\archivio.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:Sy" & _
        "stem database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=YOUR_DB_" & _
        "PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Gl" & _
        "obal Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Databa" & _
        "se Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=Tr" & _
        "ue;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica" & _
        " Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Archivio(Categoria, Destinatario, Locazione, Oggetto) VALUES (?, ?, ?," & _
        " ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, "Categoria"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, "Destinatario"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Locazione", System.Data.OleDb.OleDbType.VarWChar, 150, "Locazione"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, "Oggetto"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Archivio SET Categoria = ?, Destinatario = ?, Locazione = ?, Oggetto = ? W" & _
        "HERE (ID = ?) AND (Categoria = ?) AND (Destinatario = ?) AND (Locazione = ?) AND" & _
        " (Oggetto = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, "Categoria"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, "Destinatario"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Locazione", System.Data.OleDb.OleDbType.VarWChar, 150, "Locazione"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, "Oggetto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Destinatario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Locazione", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Locazione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Oggetto", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Archivio WHERE (ID = ?) AND (Categoria = ?) AND (Destinatario = ?) AN" & _
        "D (Locazione = ?) AND (Oggetto = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Destinatario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Locazione", System.Data.OleDb.OleDbType.VarWChar, 150, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Locazione", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Oggetto", System.Data.DataRowVersion.Original, Nothing))
        '
        '
        'obja12
        '
        Me.obja12.DataSetName = "a12"
        Me.obja12.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.obja12.Namespace = "http://www.tempuri.org/a12.xsd"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Archivio", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("Destinatario", "Destinatario"), New System.Data.Common.DataColumnMapping("Oggetto", "Oggetto"), New System.Data.Common.DataColumnMapping("Locazione", "Locazione")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'a7
        '
        Me.a7.DataSetName = "DataSet7"
        Me.a7.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.a7.Namespace = "http://www.tempuri.org/DataSet7.xsd"
        '
        'a71
        '
        Me.a71.DataSetName = "DataSet7"
        Me.a71.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.a71.Namespace = "http://www.tempuri.org/DataSet7.xsd"
        '
        'lblCategoria
        '
        Me.lblCategoria.Location = New System.Drawing.Point(24, 8)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.TabIndex = 0
        Me.lblCategoria.Text = "Categoria"
        '
        'editCategoria
        '
        Me.editCategoria.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja12, "Archivio.Categoria"))
        Me.editCategoria.Enabled = False
        Me.editCategoria.Location = New System.Drawing.Point(136, 8)
        Me.editCategoria.Name = "editCategoria"
        Me.editCategoria.Size = New System.Drawing.Size(488, 20)
        Me.editCategoria.TabIndex = 1
        Me.editCategoria.Text = ""
        '
        'lblDestinatario
        '
        Me.lblDestinatario.Location = New System.Drawing.Point(24, 40)
        Me.lblDestinatario.Name = "lblDestinatario"
        Me.lblDestinatario.TabIndex = 2
        Me.lblDestinatario.Text = "Destinatario"
        '
        'editDestinatario
        '
        Me.editDestinatario.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja12, "Archivio.Destinatario"))
        Me.editDestinatario.Enabled = False
        Me.editDestinatario.Location = New System.Drawing.Point(136, 40)
        Me.editDestinatario.Name = "editDestinatario"
        Me.editDestinatario.Size = New System.Drawing.Size(488, 20)
        Me.editDestinatario.TabIndex = 3
        Me.editDestinatario.Text = ""
        '
        'lblOggetto
        '
        Me.lblOggetto.Location = New System.Drawing.Point(24, 72)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.TabIndex = 4
        Me.lblOggetto.Text = "Oggetto"
        '
        'editOggetto
        '
        Me.editOggetto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja12, "Archivio.Oggetto"))
        Me.editOggetto.Enabled = False
        Me.editOggetto.Location = New System.Drawing.Point(136, 72)
        Me.editOggetto.Multiline = True
        Me.editOggetto.Name = "editOggetto"
        Me.editOggetto.Size = New System.Drawing.Size(488, 120)
        Me.editOggetto.TabIndex = 5
        Me.editOggetto.Text = ""
        '
        'lblLocazione
        '
        Me.lblLocazione.Location = New System.Drawing.Point(24, 208)
        Me.lblLocazione.Name = "lblLocazione"
        Me.lblLocazione.TabIndex = 6
        Me.lblLocazione.Text = "Locazione"
        '
        'editLocazione
        '
        Me.editLocazione.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja12, "Archivio.Locazione"))
        Me.editLocazione.Enabled = False
        Me.editLocazione.Location = New System.Drawing.Point(136, 208)
        Me.editLocazione.Name = "editLocazione"
        Me.editLocazione.Size = New System.Drawing.Size(488, 20)
        Me.editLocazione.TabIndex = 7
        Me.editLocazione.Text = ""
        '
        'btnNavFirst
        '
        Me.btnNavFirst.Location = New System.Drawing.Point(112, 248)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 8
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.Location = New System.Drawing.Point(152, 248)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 9
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.Location = New System.Drawing.Point(187, 248)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 10
        Me.lblNavLocation.Text = "Nessun record"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.Location = New System.Drawing.Point(282, 248)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 11
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(317, 248)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 12
        Me.btnLast.Text = ">>"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(440, 248)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(84, 23)
        Me.btnDelete.TabIndex = 13
        Me.btnDelete.Text = "&Elimina"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(540, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "&Esci"
        '
        'DataForm4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 288)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.btnDelete, Me.lblCategoria, Me.editCategoria, Me.lblDestinatario, Me.editDestinatario, Me.lblOggetto, Me.editOggetto, Me.lblLocazione, Me.editLocazione, Me.btnNavFirst, Me.btnNavPrev, Me.lblNavLocation, Me.btnNavNext, Me.btnLast})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cancellazione records Archivio"
        CType(Me.obja12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.a7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.a71, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
