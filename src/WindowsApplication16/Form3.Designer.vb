Option Strict Off
Option Explicit On 
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class Form3
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    'NOTA: per modificare init... se ne deve occupare Progettazione Windows Form
    '       Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form3))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbConnection = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.A101 = New DataSet9
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.editrest = New System.Windows.Forms.TextBox
        Me.objDataSet16 = New DataSet16
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.OleDbConnection2 = New System.Data.OleDb.OleDbConnection
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.A101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.objDataSet16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 80)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(304, 23)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Ricerca per Categoria"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 96)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(304, 23)
        Me.LinkLabel2.TabIndex = 12
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Cancellazione records Archivio"
        Me.LinkLabel2.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(8, 64)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(304, 24)
        Me.LinkLabel3.TabIndex = 14
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Aggiungi Categoria"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(8, 32)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(304, 24)
        Me.LinkLabel4.TabIndex = 15
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Aggiungi Destinatario"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel5.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(8, 96)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(304, 24)
        Me.LinkLabel5.TabIndex = 17
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Aggiunta records Archivio"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel6.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.Location = New System.Drawing.Point(144, 104)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(104, 24)
        Me.LinkLabel6.TabIndex = 18
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "&Esci"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel7.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel7.Location = New System.Drawing.Point(8, 32)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(304, 23)
        Me.LinkLabel7.TabIndex = 19
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Ricerca per  Destinatario"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel8.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel8.Location = New System.Drawing.Point(8, 32)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(304, 23)
        Me.LinkLabel8.TabIndex = 20
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Cancella Destinatario"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel4, Me.LinkLabel3, Me.LinkLabel5})
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(392, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 152)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Aggiunte"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel8, Me.LinkLabel9, Me.LinkLabel2})
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(392, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 152)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cancellazioni"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.ActiveLinkColor = System.Drawing.Color.Transparent
        Me.LinkLabel9.BackColor = System.Drawing.Color.Orange
        Me.LinkLabel9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel9.Location = New System.Drawing.Point(8, 64)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(304, 24)
        Me.LinkLabel9.TabIndex = 23
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Cancella Categoria"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Archivio", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Oggetto", "Oggetto")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Archivio WHERE (ID = ?) AND (Oggetto = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Oggetto", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbConnection
        '
        Me.OleDbConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
        ";User ID=Admin;Data Source=C:\Allstore\archivio.mdb;Mode=Share Deny None;Extend" & _
        "ed Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OL" & _
        "EDB:Database Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Databa" & _
        "se Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Tran" & _
        "sactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=F" & _
        "alse;Jet OLEDB:Encrypt Database=True;Jet OLEDB:Don't Copy Locale on Compact=False" & _
        ";Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Archivio(Oggetto, ID) VALUES (?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, "Oggetto"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Oggetto, ID FROM Archivio"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Archivio SET Oggetto = ?, ID = ? WHERE (ID = ?) AND (Oggetto = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, "Oggetto"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Oggetto", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Oggetto", System.Data.DataRowVersion.Original, Nothing))
        '
        'A101
        '
        Me.A101.DataSetName = "DataSet9"
        Me.A101.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.A101.Namespace = "http://www.tempuri.org/DataSet9.xsd"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel7, Me.LinkLabel1})
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(40, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 152)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ricerca"
        '
        'TextBox2
        '
        Me.TextBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox2.BackColor = System.Drawing.Color.Orange
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.ForeColor = System.Drawing.Color.Orange
        Me.TextBox2.Location = New System.Drawing.Point(120, 400)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.TabIndex = 29
        Me.TextBox2.Text = ""
        '
        'LinkLabel10
        '
        Me.LinkLabel10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel10.Location = New System.Drawing.Point(8, 32)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(272, 24)
        Me.LinkLabel10.TabIndex = 24
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "Ordina la versione integrale"
        '
        'LinkLabel11
        '
        Me.LinkLabel11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel11.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.LinkLabel11.Location = New System.Drawing.Point(144, 64)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(120, 24)
        Me.LinkLabel11.TabIndex = 25
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "Aiuto"
        '
        'LinkLabel12
        '
        Me.LinkLabel12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel12.Location = New System.Drawing.Point(8, 64)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(120, 23)
        Me.LinkLabel12.TabIndex = 26
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "Licenza"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.LinkLabel13, Me.LinkLabel10, Me.LinkLabel6, Me.LinkLabel14, Me.LinkLabel15, Me.LinkLabel11, Me.LinkLabel12})
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(40, 176)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(320, 152)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Help"
        '
        'LinkLabel13
        '
        Me.LinkLabel13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel13.Location = New System.Drawing.Point(8, 104)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.TabIndex = 27
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "Info"
        '
        'LinkLabel14
        '
        Me.LinkLabel14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel14.Location = New System.Drawing.Point(8, 64)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(120, 23)
        Me.LinkLabel14.TabIndex = 28
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "Licenza"
        '
        'LinkLabel15
        '
        Me.LinkLabel15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel15.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.LinkLabel15.Location = New System.Drawing.Point(144, 64)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(120, 24)
        Me.LinkLabel15.TabIndex = 29
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Aiuto"
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox1.BackColor = System.Drawing.Color.Orange
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.Orange
        Me.TextBox1.Location = New System.Drawing.Point(16, 400)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.TabIndex = 28
        Me.TextBox1.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox3.BackColor = System.Drawing.Color.Orange
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.ForeColor = System.Drawing.Color.Orange
        Me.TextBox3.Location = New System.Drawing.Point(232, 400)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.TabIndex = 29
        Me.TextBox3.Text = ""
        '
        'editrest
        '
        Me.editrest.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editrest.BackColor = System.Drawing.Color.Orange
        Me.editrest.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.editrest.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.objDataSet16, "Tabella1.rest"))
        Me.editrest.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editrest.ForeColor = System.Drawing.Color.Orange
        Me.editrest.Location = New System.Drawing.Point(416, 432)
        Me.editrest.Name = "editrest"
        Me.editrest.TabIndex = 30
        Me.editrest.Text = ""
        '
        'objDataSet16
        '
        Me.objDataSet16.DataSetName = "DataSet16"
        Me.objDataSet16.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.objDataSet16.Namespace = "http://www.tempuri.org/DataSet16.xsd"
        '
        'TextBox4
        '
        Me.TextBox4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox4.BackColor = System.Drawing.Color.Orange
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.ForeColor = System.Drawing.Color.Orange
        Me.TextBox4.Location = New System.Drawing.Point(336, 400)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 13)
        Me.TextBox4.TabIndex = 31
        Me.TextBox4.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(72, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(40, 336)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 23)
        Me.Label2.TabIndex = 33
        '
        'TextBox5
        '
        Me.TextBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBox5.BackColor = System.Drawing.Color.Orange
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.ForeColor = System.Drawing.Color.Orange
        Me.TextBox5.Location = New System.Drawing.Point(520, 400)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 13)
        Me.TextBox5.TabIndex = 35
        Me.TextBox5.Text = ""
        '
        'OleDbConnection2
        '
        Me.OleDbConnection2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
        ";User ID=Admin;Data Source=C:\Allstore\db2.mdb;Mode=Share Deny None;Extended Pr" & _
        "operties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:D" & _
        "atabase Password=YOUR_DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database L" & _
        "ocking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transact" & _
        "ions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False" & _
        ";Jet OLEDB:Encrypt Database=True;Jet OLEDB:Don't Copy Locale on Compact=False;Je" & _
        "t OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDataAdapter3.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand3
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tabella1", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("rest", "rest")})})
        Me.OleDbDataAdapter3.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM Tabella1 WHERE (ID = ?) AND (rest = ? OR ? IS NULL AND rest IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDbConnection2
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rest", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rest1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rest", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO Tabella1(rest, ID) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDbConnection2
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("rest", System.Data.OleDb.OleDbType.VarWChar, 50, "rest"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT rest, ID FROM Tabella1"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConnection2
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE Tabella1 SET rest = ?, ID = ? WHERE (ID = ?) AND (rest = ? OR ? IS NULL A" & _
        "ND rest IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDbConnection2
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("rest", System.Data.OleDb.OleDbType.VarWChar, 50, "rest"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rest", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rest1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rest", System.Data.DataRowVersion.Original, Nothing))
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(168, 336)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 24)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Software regolarmente registrato"
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Orange
        Me.ClientSize = New System.Drawing.Size(738, 456)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.TextBox5, Me.Label2, Me.Label1, Me.editrest, Me.TextBox3, Me.TextBox1, Me.GroupBox4, Me.GroupBox3, Me.GroupBox2, Me.GroupBox1, Me.TextBox2, Me.TextBox4})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.Text = "Allstore"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.A101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.objDataSet16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
