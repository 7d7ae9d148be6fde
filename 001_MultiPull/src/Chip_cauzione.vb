' Shows and edits a chip deposit amount. On load it takes vg_chip_cauzione, formats it with
' aggiusta_euro and focuses the box. Leaving the box checks and reformats the text. On closing,
' the text is handed back through the shared appo and the form is disposed.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports System.Math
Imports Resources.Master.Resources
Public Class Chip_cauzione
    Private Sub Chip_cauzione_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Chip Deposit"
        Me.Icon = My.Resources.cerchi_new

        Label28.Text = stringhe.Generic_Cauzione

        MaskedTextBox1.Text = vg_chip_cauzione
        MaskedTextBox1.Text = aggiusta_euro(MaskedTextBox1.Text)

        If MaskedTextBox1.CanSelect Then MaskedTextBox1.Select()

    End Sub

    Private Sub MaskedTextBox1_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox1.Leave
        ' An empty box becomes "0" so aggiusta_euro always gets a number to format.
        If MaskedTextBox1.Text = "" Then MaskedTextBox1.Text = "0"
        Dim i As Integer
        For i = 1 To MaskedTextBox1.TextLength
            ' One disallowed character, as in "12a", resets the whole amount to 0 instead of
            ' removing that character.
            If Not (numeri_interi_virgola_punto.Contains(Mid(MaskedTextBox1.Text, i, 1))) Then
                MaskedTextBox1.Text = 0
                Exit For
            End If
        Next
        MaskedTextBox1.Text = aggiusta_euro(MaskedTextBox1.Text)
    End Sub


    Dim numeri_interi_virgola_punto As String = "0123456789.,"
   
    Private Sub Chip_cauzione_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        appo = MaskedTextBox1.Text
        Me.Dispose()
    End Sub

 
End Class
