' Shows Shape72 on a detail row only when the race's giudici digit at position contatore_statino
' is 1, then advances that counter for the next row.
Imports Ionic.Zip
Imports GrapeCity.ActiveReports

Public Class Statino_30

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        Dim tb_gare As DataTable
        Dim stringa_giudici As String
        Dim valore_giudici As Double

        Shape72.Visible = False
        tb_gare = U_OpenDB.GetTable("SELECT giudici FROM tab_gare WHERE ID=" & appo_num)
        If tb_gare.Rows.Count > 0 Then
            stringa_giudici = "000000"
            If IsDBNull(tb_gare.Rows(0)("giudici")) = False Then
                stringa_giudici = tb_gare.Rows(0)("giudici")
                ' Mid is 1-based: position 3 of "010100" is "0", so the shape stays hidden.
                valore_giudici = CDbl(Mid(stringa_giudici, contatore_statino, 1))
                If valore_giudici = 1 Then
                    Shape72.Visible = True
                End If
            End If
        End If
        ' Incremented on every row, whether or not a digit was read, so each row reads the next
        ' position.
        contatore_statino += 1

    End Sub
End Class
