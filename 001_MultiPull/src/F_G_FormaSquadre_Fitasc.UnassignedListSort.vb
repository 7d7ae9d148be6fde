Option Explicit On

Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records the clicked header's column index in n_col_sorto_DGV1, then calls coloro_DGV1 on
    ''' DataGridView1.
    ''' </summary>
    Private Sub DataGridView1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        Dim col As DataGridViewColumn = DataGridView1.Columns(e.ColumnIndex)
        ' The index is kept in a class field, so the last clicked column is still known after this
        ' handler returns.
        n_col_sorto_DGV1 = col.Index
        ' Colouring is redone on every header click.
        coloro_DGV1(DataGridView1, 4, 7, 6, 2)
    End Sub

End Class
