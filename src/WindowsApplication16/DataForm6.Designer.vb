Partial Class DataForm6
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Friend WithEvents editCategoria As System.Windows.Forms.TextBox
    Friend WithEvents obja150 As WindowsApplication16.a150
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents a150 As WindowsApplication16.DataSet150
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblDestinatario As System.Windows.Forms.Label
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents editDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents a151 As WindowsApplication16.DataSet151
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents editLocazione As System.Windows.Forms.TextBox
    Friend WithEvents lblOggetto As System.Windows.Forms.Label
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents a152 As WindowsApplication16.DataSet152
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents editOggetto As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DataForm6))
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.obja150 = New WindowsApplication16.a150
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.lblCategoria = New System.Windows.Forms.Label
        Me.lblDestinatario = New System.Windows.Forms.Label
        Me.editCategoria = New System.Windows.Forms.TextBox
        Me.editDestinatario = New System.Windows.Forms.TextBox
        Me.lblOggetto = New System.Windows.Forms.Label
        Me.editLocazione = New System.Windows.Forms.TextBox
        Me.editOggetto = New System.Windows.Forms.TextBox
        Me.btnNavFirst = New System.Windows.Forms.Button
        Me.btnNavPrev = New System.Windows.Forms.Button
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.btnNavNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.a151 = New WindowsApplication16.DataSet151
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.a152 = New WindowsApplication16.DataSet152
        Me.a150 = New WindowsApplication16.DataSet150
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.obja150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.a151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.a152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.a150, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'obja150
        '
        Me.obja150.DataSetName = "a150"
        Me.obja150.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.obja150.Namespace = "http://www.tempuri.org/a150.xsd"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Archivio", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Categoria", "Categoria"), New System.Data.Common.DataColumnMapping("Destinatario", "Destinatario"), New System.Data.Common.DataColumnMapping("Oggetto", "Oggetto"), New System.Data.Common.DataColumnMapping("Locazione", "Locazione")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(384, 280)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(84, 23)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "&Salva"
        '
        'lblCategoria
        '
        Me.lblCategoria.Location = New System.Drawing.Point(24, 8)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.TabIndex = 3
        Me.lblCategoria.Text = "Categoria"
        '
        'lblDestinatario
        '
        Me.lblDestinatario.Location = New System.Drawing.Point(24, 40)
        Me.lblDestinatario.Name = "lblDestinatario"
        Me.lblDestinatario.TabIndex = 4
        Me.lblDestinatario.Text = "Destinatario"
        '
        'editCategoria
        '
        Me.editCategoria.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja150, "Archivio.Categoria", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.editCategoria.Location = New System.Drawing.Point(136, 8)
        Me.editCategoria.Name = "editCategoria"
        Me.editCategoria.TabIndex = 5
        Me.editCategoria.Text = ""
        '
        'editDestinatario
        '
        Me.editDestinatario.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja150, "Archivio.Destinatario", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.editDestinatario.Location = New System.Drawing.Point(136, 40)
        Me.editDestinatario.Name = "editDestinatario"
        Me.editDestinatario.TabIndex = 6
        Me.editDestinatario.Text = ""
        '
        'lblOggetto
        '
        Me.lblOggetto.Location = New System.Drawing.Point(24, 72)
        Me.lblOggetto.Name = "lblOggetto"
        Me.lblOggetto.Size = New System.Drawing.Size(80, 23)
        Me.lblOggetto.TabIndex = 8
        Me.lblOggetto.Text = "Oggetto"
        '
        'editLocazione
        '
        Me.editLocazione.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja150, "Archivio.Locazione", False, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.editLocazione.Location = New System.Drawing.Point(112, 208)
        Me.editLocazione.Name = "editLocazione"
        Me.editLocazione.Size = New System.Drawing.Size(512, 20)
        Me.editLocazione.TabIndex = 3
        Me.editLocazione.Text = ""
        '
        'editOggetto
        '
        Me.editOggetto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja150, "Archivio.Oggetto"))
        Me.editOggetto.Location = New System.Drawing.Point(112, 72)
        Me.editOggetto.Multiline = True
        Me.editOggetto.Name = "editOggetto"
        Me.editOggetto.Size = New System.Drawing.Size(512, 120)
        Me.editOggetto.TabIndex = 2
        Me.editOggetto.Text = ""
        '
        'btnNavFirst
        '
        Me.btnNavFirst.Location = New System.Drawing.Point(296, 320)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 11
        Me.btnNavFirst.Text = "<<"
        Me.btnNavFirst.Visible = False
        '
        'btnNavPrev
        '
        Me.btnNavPrev.Location = New System.Drawing.Point(336, 320)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 12
        Me.btnNavPrev.Text = "<"
        Me.btnNavPrev.Visible = False
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.Location = New System.Drawing.Point(368, 320)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 13
        Me.lblNavLocation.Text = "Nessun record"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNavLocation.Visible = False
        '
        'btnNavNext
        '
        Me.btnNavNext.Location = New System.Drawing.Point(464, 320)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 14
        Me.btnNavNext.Text = ">"
        Me.btnNavNext.Visible = False
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(504, 320)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 15
        Me.btnLast.Text = ">>"
        Me.btnLast.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(304, 280)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "&Aggiungi"
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ComboBox1.DataSource = Me.a151.Tables("Categoria")
        Me.ComboBox1.DisplayMember = "Categoria"
        Me.ComboBox1.Location = New System.Drawing.Point(112, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(512, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'a151
        '
        Me.a151.DataSetName = "DataSet151"
        Me.a151.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.a151.Namespace = "http://www.tempuri.org/DataSet151.xsd"
        '
        'ComboBox2
        '
        Me.ComboBox2.DataSource = Me.a152.Tables("Destinatario")
        Me.ComboBox2.DisplayMember = "Destinatario"
        Me.ComboBox2.Location = New System.Drawing.Point(112, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(512, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'a152
        '
        Me.a152.DataSetName = "DataSet152"
        Me.a152.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.a152.Namespace = "http://www.tempuri.org/DataSet152.xsd"
        '
        'a150
        '
        Me.a150.DataSetName = "DataSet150"
        Me.a150.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.a150.Namespace = "http://www.tempuri.org/DataSet150.xsd"
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.DeleteCommand = Me.OleDbDeleteCommand2
        Me.OleDbDataAdapter2.InsertCommand = Me.OleDbInsertCommand2
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDataAdapter2.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Categoria", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Categoria", "Categoria")})})
        Me.OleDbDataAdapter2.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Categoria WHERE (Categoria = ?)"
        Me.OleDbDeleteCommand2.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Categoria(Categoria) VALUES (?)"
        Me.OleDbInsertCommand2.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, "Categoria"))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT Categoria FROM Categoria ORDER BY Categoria"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Categoria SET Categoria = ? WHERE (Categoria = ?)"
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, "Categoria"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Categoria", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Categoria", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDataAdapter3.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Destinatario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Destinatario", "Destinatario")})})
        Me.OleDbDataAdapter3.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM Destinatario WHERE (Destinatario = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Destinatario", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO Destinatario(Destinatario) VALUES (?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, "Destinatario"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Destinatario FROM Destinatario ORDER BY Destinatario"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE Destinatario SET Destinatario = ? WHERE (Destinatario = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, "Destinatario"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Destinatario", System.Data.DataRowVersion.Original, Nothing))
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(24, 208)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(88, 32)
        Me.LinkLabel1.TabIndex = 16
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Locazione File"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(472, 280)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 23)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "&Esci"
        '
        'DataForm6
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 310)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.LinkLabel1, Me.ComboBox2, Me.ComboBox1, Me.btnUpdate, Me.lblCategoria, Me.lblDestinatario, Me.editCategoria, Me.editDestinatario, Me.lblOggetto, Me.editLocazione, Me.editOggetto, Me.btnNavFirst, Me.btnNavPrev, Me.lblNavLocation, Me.btnNavNext, Me.btnLast, Me.btnAdd})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aggiunta records Archivio"
        CType(Me.obja150, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.a151, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.a152, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.a150, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
