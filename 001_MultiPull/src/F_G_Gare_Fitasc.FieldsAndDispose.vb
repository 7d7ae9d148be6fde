' Holds the form's working DataTables and integer flags, which start empty or at zero when the
' form is created. It also has the constructor, which builds the WinForms controls, and the
' Dispose override, which releases those controls' components before the base form cleans up.
Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Dim data_table_ind As DataTable = New DataTable
    ''' <summary>
    ''' Each table is created empty, not left as Nothing, so it can be used before any data is
    ''' loaded.
    ''' </summary>
    Dim data_table_team As DataTable = New DataTable
    Dim dt_gare_esistenti As DataTable = New DataTable
    Dim dt_giorni As DataTable = New DataTable
    Dim dt_economico As DataTable = New DataTable
    Dim dt_tutte_classifiche As DataTable = New DataTable
    Dim dt_mie_classifiche As DataTable = New DataTable
    Dim dt_team As DataTable = New DataTable
    Dim flag_giorni_cambiati As Integer = 0
    Dim flag_salva As Integer = 0
    Dim disable_flag_salva As Integer = 0
    Dim bib_start As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base Form disposal still runs if releasing components throws.
        Try
            ' components can be Nothing, so it is checked first; it is released only on an
            ' explicit dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
