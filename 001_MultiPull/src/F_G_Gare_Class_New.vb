''' <summary>
''' Asks for the name of a new class. The name comes back in appo; appo stays "" when the dialog
''' is closed without OK, and the callers then create nothing.
''' </summary>
Public Class F_G_Gare_Class_New

    Public Sub New(ByVal titolo As String)
        InitializeComponent()
        Me.Text = titolo
    End Sub

    Private Sub F_G_Gare_Class_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        appo = ""
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Descrizione
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Esci
        If TextBox1.CanSelect = True Then TextBox1.Select()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        appo = Trim(TextBox1.Text)
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        appo = ""
        Me.Close()
    End Sub

End Class
