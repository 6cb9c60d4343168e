''' <summary>
''' Lists archive records through two OleDb data adapters and lets the user open a file from the
''' selection. On load it fills the A30 and a datasets, and treats an empty TextBox1 afterwards as
''' an empty archive, hiding Button1 and Button3. Choosing a value in ComboBox1 re-queries dataset a
''' filtered by that value. Button1 opens ListBox2's text with the shell, and Button3 shows Label4
''' and Label5; both need a ListBox1 selection first.
''' </summary>
Public Class Form11

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form11_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Hide()
        Try
            Me.OleDbDataAdapter2.Fill(Me.A30)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    ' TextBox1 is hidden, but its text, read right after the fill, decides whether any records
    ' exist.
    If TextBox1.Text = "" Then
            Me.Button1.Visible = False
            Me.Button3.Visible = False
            MsgBox("Non ci sono records in archivio")
    Else
    End If

        Label4.Visible = False
        Label5.Visible = False
        ListBox2.Visible = False
        Try
            Me.OleDbDataAdapter2.Fill(Me.A30)
            Me.OleDbDataAdapter2.Fill(Me.a)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ComboBox1.Text = "Seleziona"

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The parameter is set before Fill, and clearing a first stops rows from the previous
        ' choice from piling up.
        OleDbDataAdapter1.SelectCommand.Parameters("Destinatario").Value = ComboBox1.Text
        a.Clear()
        Me.OleDbDataAdapter1.Fill(a)
    End Sub
    ''' <summary>
    ''' Returns False instead of throwing when the document cannot be started.
    ''' </summary>
    Function OpenDocument(ByVal DocName As String) As Boolean
        Try
            System.Diagnostics.Process.Start(DocName)
            OpenDocument = True
        Catch

            OpenDocument = False
        End Try
    End Function

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.Text = "" Then
            MsgBox("Devi prima effettuare una selezione")
            Exit Sub
        End If
        Try
            ' Opens the path with its associated program, and a failure is shown as a message.
            System.Diagnostics.Process.Start(ListBox2.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListBox1.Text = "" Then
            MsgBox("Devi prima effettuare una selezione")
            Exit Sub
        End If
        If ListBox1.Text <> "" Then
            Label4.Visible = True
            Label5.Visible = True
        Else
        End If

    End Sub
End Class
