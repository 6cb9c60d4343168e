Imports ADODB
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The WithEvents fields below remain Nothing until InitializeComponent runs, so nothing may
    ''' touch them before that call.
    ''' </summary>
    Public Sub New()
        ' MyBase.New has to run first so the Form base is fully built before InitializeComponent
        ' adds controls to it and sets its properties.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, when disposing is True, and
        ' not from the finalizer.
        If disposing Then
            ' components stays Nothing when the form has no container-managed components.
            If Not (components Is Nothing) Then
                ' Disposing the container also releases every component that was registered with
                ' it, so the form does not release those components one at a time.
                components.Dispose()
            End If
        End If
        ' The base call always runs, so the window handle is freed even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and common dialogs. Application.Run blocks until this form closes, so closing the menu ends
    ''' the program.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' The constructor runs InitializeComponent before Run starts the message loop, so every
        ' Handles clause below is wired before the first click can arrive.
        System.Windows.Forms.Application.Run(New Form3)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents A101 As WindowsApplication16.DataSet9
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents objDataSet16 As WindowsApplication16.DataSet16
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Each link label below is bound to its handler by a Handles clause, so renaming a field
    ''' breaks the binding unless the clause is renamed as well. LinkLabel11 and LinkLabel15 share
    ''' one handler.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents OleDbConnection2 As System.Data.OleDb.OleDbConnection
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel15 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel14 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
#End Region


    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
    Friend WithEvents editrest As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Each navigation handler builds a new form and calls ShowDialog, which blocks until that form
    ''' closes. The menu stays unusable meanwhile, and nothing carries over from one opening to the
    ''' next, because every click gets a fresh instance.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The instance lives only in this local variable, so after ShowDialog returns the handler
        ' keeps no reference to it.
        Dim objForm1 As New Form1
        objForm1.ShowDialog()
    End Sub

    ''' <summary>
    ''' This follows the same modal pattern as LinkLabel1, opening Form11 instead.
    ''' </summary>
    Private Sub LinkLabel7_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Dim objForm11 As New Form11
        objForm11.ShowDialog()
    End Sub

    ''' <summary>
    ''' The local name leaves out the "Data" prefix of the class it holds, so read the New
    ''' expression, not the variable, to see which form opens.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim objForm2 As New DataForm2
        objForm2.ShowDialog()
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim objForm3 As New DataForm3
        objForm3.ShowDialog()
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Dim objForm6 As New DataForm6
        objForm6.ShowDialog()
    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Dim objForm20 As New DataForm20
        objForm20.ShowDialog()
    End Sub

    ''' <summary>
    ''' The number in each local name matches the class it creates, except in the LinkLabel13
    ''' handler.
    ''' </summary>
    Private Sub LinkLabel8_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Dim objForm80 As New DataForm80
        objForm80.ShowDialog()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim objForm4 As New DataForm4
        objForm4.ShowDialog()
    End Sub

    Private Sub LinkLabel13_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel13.LinkClicked
        ' This local is named objForm17 but holds an Info form. The name has no link to the class
        ' that is shown.
        Dim objForm17 As New Info
        objForm17.ShowDialog()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        ' This form is the one passed to Application.Run in Main, so closing it ends the message
        ' loop and the program. Forms opened from the other links cannot be open at this point,
        ' because each is modal.
        Me.Close()
    End Sub

    ''' <summary>
    ''' LinkLabel11 and LinkLabel15 both route here, so either link shows the same help text. The
    ''' text covers four menu areas: search, additions, deletions and help.
    ''' </summary>
    Private Sub LinkLabel11_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked, LinkLabel15.LinkClicked
        ' vbCrLf joins the four sentences so that each sits on its own line in the message box.
        MsgBox("Ricerca: trova i documenti archiviati per categoria o per destinatario e li apre." & vbCrLf & _
            "Aggiunte: inserisce nuove categorie, nuovi destinatari e nuovi records in archivio." & vbCrLf & _
            "Cancellazioni: elimina categorie, destinatari e records dall'archivio." & vbCrLf & _
            "Help: ordine della versione integrale, licenza, aiuto e informazioni.", MsgBoxStyle.Information, "Aiuto")
    End Sub

    ' Link 14 is shown only to a registered copy, link 12 only to an unregistered one.
    Private Sub LinkLabel14_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel14.LinkClicked
        ' The licence message is read from Label3 at click time, so whatever Label3 shows at that
        ' moment is what appears, with no change needed here.
        MsgBox(Label3.Text, MsgBoxStyle.Information, "Licenza")
    End Sub

    Private Sub LinkLabel12_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        ' The message states a limit of 50 records, but this handler only displays that text and
        ' does not count anything. The ID is read from Label1 at click time, the same source the
        ' order message in LinkLabel10 uses, so the two messages always quote the same value.
        MsgBox("Versione non registrata: l'archivio può contenere al massimo 50 records." & vbCrLf & _
            "Per la chiave di registrazione indicare l'ID " & Label1.Text, MsgBoxStyle.Information, "Licenza")
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        ' This reads Label1.Text just as LinkLabel12 does. Changing where the ID is shown means
        ' updating both handlers.
        MsgBox("Per ordinare la versione integrale indicare l'ID " & Label1.Text, MsgBoxStyle.Information, "Ordina la versione integrale")
    End Sub

End Class
