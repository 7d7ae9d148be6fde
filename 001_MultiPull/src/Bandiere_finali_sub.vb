' Subscribes to the report's start and detail-format events; both handlers are empty and change
' nothing.
Partial Public Class Bandiere_finali_sub

    Private Sub Bandiere_finali_sub_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format


    End Sub
End Class
