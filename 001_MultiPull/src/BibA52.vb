''' <summary>
''' On report start, each subreport gets its own BibA5 instance. On each detail format, rows of
''' ds_tiratori for vg_gara_sel are narrowed by appo_num1 and appo_num2 and bound to the first and
''' second subreport.
''' </summary>
Public Class BibA52

    Private _BibSubReport1 As BibA5 = Nothing
    Private _BibSubReport2 As BibA5 = Nothing


    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub BibA52_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' The Nothing checks mean a repeated ReportStart reuses the existing subreports instead of
        ' creating new ones.
        If _BibSubReport1 Is Nothing Then
            _BibSubReport1 = New BibA5()
            Me.SubReport1.Report = _BibSubReport1
        End If
        If _BibSubReport2 Is Nothing Then
            _BibSubReport2 = New BibA5()
            Me.SubReport2.Report = _BibSubReport2
        End If
    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        Dim myDT As New DataTable

        ' The filter string is built by concatenation, so vg_gara_sel must produce a valid value
        ' for the gara column.
        Dim Rows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel)
        If Rows.Length > 0 Then
            myDT = Rows.CopyToDataTable()
            Dim Rows1() As DataRow = myDT.Select("bib=" & appo_num1)
            If Rows1.Length > 0 Then
                Me.SubReport1.Report.DataSource = Rows1
            Else
                Me.SubReport1.Visible = False
            End If
            Dim Rows2() As DataRow = myDT.Select("bib=" & appo_num2)
            ' When appo_num2 is 0, the second subreport is hidden even if rows with bib 0 exist.
            If Rows2.Length > 0 And appo_num2 > 0 Then
                Me.SubReport2.Report.DataSource = Rows2
            Else
                Me.SubReport2.Visible = False
            End If
        End If
    End Sub

End Class
