''' <summary>
''' Counts Detail1 section formatting passes by incrementing the contatore_statino counter each time
''' that section's Format event is raised.
''' </summary>
Public Class statino_trap_F

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format

        contatore_statino = contatore_statino + 1

    End Sub

    Private Sub Statino_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart


    End Sub
End Class
