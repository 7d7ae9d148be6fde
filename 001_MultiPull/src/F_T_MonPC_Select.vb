''' <summary>
''' Shows a caller-supplied DataTable in a grid and lets the user pick a row by double-clicking it.
''' The chosen row's num value is left in the shared appo_num, which Load resets to 1, so closing
''' without a pick yields 1.
''' </summary>
Public Class F_T_MonPC_Select
    Private _dt_aggiuntiva As DataTable
    Public Sub New(dt_aggiuntiva As DataTable)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()


        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _dt_aggiuntiva = dt_aggiuntiva
    End Sub
    Private Sub F_T_MonPC_Select_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new

        DataGridView1.Columns.Clear()

        Dim tot_colonne As Integer
        Dim Appo_nome_colonne As String
        Dim appo_text_colonne As String
        Dim appo_width_colonne As String
        Dim appo_visible_colonne As Integer

        tot_colonne = 4
        Appo_nome_colonne = ""
        appo_text_colonne = ""
        ' The fifth entry, num, has width 0 and no header text; it holds the value returned by a
        ' double-click.
        appo_width_colonne = "40;300;50;50;0"
        Appo_nome_colonne = "bib;nome;campo;batteria;num"
        appo_text_colonne = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & ";" & Resources.Master.Resources.stringhe.Generic_Campo & ";" & Resources.Master.Resources.stringhe.Generic_Batteria & ";"
        appo_visible_colonne = 1 '1 colonne visibili
        crea_colonne(DataGridView1, tot_colonne, Appo_nome_colonne, appo_text_colonne, appo_width_colonne, appo_visible_colonne)


        DataGridView1.DataSource = _dt_aggiuntiva

        ' Reset here so closing without a double-click leaves appo_num at 1.
        appo_num = 1

    End Sub
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Dim appoggio As Integer
        If Me.DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Grid column index 4 is num; a DBNull cell falls back to 1.
        appoggio = IIf(IsDBNull(Me.DataGridView1.Item(4, Me.DataGridView1.CurrentRow.Index).Value), 1, Me.DataGridView1.Item(4, Me.DataGridView1.CurrentRow.Index).Value)
        appo_num = appoggio


        ' Closing is posted with BeginInvoke so the form closes, and FormClosing disposes it, only
        ' after this handler has returned.
        Me.BeginInvoke(New MethodInvoker(AddressOf Close))

    End Sub

    Private Sub F_T_MonPC_Select_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub
End Class
