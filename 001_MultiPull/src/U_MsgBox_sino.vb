''' <summary>
''' Question with two answers whose captions the caller gives. The answer comes back in appo_num:
''' 0 for the first button (yes), 1 for the second (no) or when the window is closed without an
''' answer. grandezza picks the window size as in U_MsgBox_ok.
''' </summary>
Public Class U_MsgBox_sino

    Public Sub New(ByVal titolo As String, ByVal grandezza As Integer, ByVal messaggio As String, ByVal nota As String, ByVal testo_si As String, ByVal testo_no As String)
        InitializeComponent()
        Me.Text = titolo
        Label1.Text = messaggio
        Label2.Text = nota
        Button1.Text = testo_si
        Button2.Text = testo_no
        Me.ClientSize = U_MsgBox_ok.dimensione(grandezza)
    End Sub

    Private Sub U_MsgBox_sino_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        appo_num = 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        appo_num = 0
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        appo_num = 1
        Close()
    End Sub

End Class
