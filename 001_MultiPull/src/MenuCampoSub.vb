' ActiveReports section whose detail band, each time it formats, sets a label to a localized
' resource string plus a colon.
Imports GrapeCity.ActiveReports

Public Class MenuCampoSub

    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format

        Label1.Text = Resources.Master.Resources.stringhe.Generic_Piattello & ": "


    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because it creates Label1 and the Detail1 section used
    ''' by the Format handler.
    ''' </summary>
    Public Sub New()
        ' Richiesto da Progettazione.
        InitializeComponent()


    End Sub

End Class
