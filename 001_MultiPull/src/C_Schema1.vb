''' <summary>
''' Keeps one clay value typed by the user and a throw index, with "-" meaning no value. Leaving the
''' text box uppercases the text and stores it in valore_piattello. Clicking the label opens
''' U_Tipo_Lancio, takes the index from appo_num1 and then asks F_G_Gare_Ranges_Schemi to refresh
''' its controls. aggiorna_numero_lancio turns the index back into a name.
''' </summary>
Public Class C_Schema1
    Private _valore_piattello As String
    Private _numero_lancio As Integer
    Private Sub C_Schema1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = "-"
        valore_piattello = "-"
        Label1.Text = "-"
        numero_lancio = 0
    End Sub

    Public Sub aggiorna_valore_piattello()
        TextBox1.Text = valore_piattello
    End Sub

    Public Sub aggiorna_numero_lancio()


        Dim appo_scelte As String()

        ' The index picks an entry from the semicolon list; for example, "A;B;C" with
        ' numero_lancio 1 shows "B".
        appo_scelte = Split(stringa_elenco_tipi_clays, ";")

        Label1.Text = appo_scelte(numero_lancio)
        ' This runs after the lookup, so with no value the label is blanked and the index reset to
        ' 0.
        If TextBox1.Text = "-" Then
            Label1.Text = ""
            numero_lancio = 0
        End If

    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave

        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)
        ' An empty box goes back to the "-" placeholder and clears the throw choice.
        If TextBox1.Text = "" Then
            TextBox1.Text = "-"
            Label1.Text = ""
            numero_lancio = 0
        End If
        valore_piattello = TextBox1.Text


    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

        U_Tipo_Lancio.ShowDialog()

        ' With no clay value, any choice made in the dialog is dropped and the index stays 0.
        If TextBox1.Text = "" Or TextBox1.Text = "-" Then
            numero_lancio = 0
        Else
            numero_lancio = appo_num1
        End If

        F_G_Gare_Ranges_Schemi.aggiorno_tutti_i_controlli_in_base_alle_proprieta()

    End Sub

    Public Property valore_piattello As String
        Get
            Return _valore_piattello
        End Get
        Set(value As String)
            _valore_piattello = value
        End Set
    End Property

    Public Property numero_lancio As Integer
        Get
            Return _numero_lancio
        End Get
        Set(value As Integer)
            _numero_lancio = value
        End Set
    End Property
End Class
