' A Windows Forms window whose designer-side partial declaration holds its controls and the
' form-wide state that the class's other partial members share. The controls include many
' DataGridView grids, group boxes, labels, buttons, combo boxes, a progress bar, a tooltip, a help
' provider and three C_Mask instances. The fields below the controls record counters, integer
' flags and the values of one grid row, together with target values. The constructor builds the
' controls through InitializeComponent, and Dispose releases the component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. components stays Nothing unless the designer added a component that
            ' needs the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form releases its window handle and child controls here, so this call must
            ' not be skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the other partial parts bind to these controls' events.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents DataGridView14 As DataGridView
    Friend WithEvents DataGridView13 As DataGridView
    Friend WithEvents DataGridView12 As DataGridView
    Friend WithEvents DataGridView11 As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label55 As Label
    Friend WithEvents DataGridView20 As DataGridView
    Friend WithEvents DataGridView19 As DataGridView
    Friend WithEvents DataGridView18 As DataGridView
    Friend WithEvents DataGridView17 As DataGridView
    Friend WithEvents DataGridView16 As DataGridView
    Friend WithEvents DataGridView15 As DataGridView
    Friend WithEvents Label10 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents DataGridView22 As DataGridView
    Friend WithEvents DataGridView21 As DataGridView
    Friend WithEvents Label62 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents C_Mask1 As C_Mask
    Friend WithEvents Label11 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label12 As Label
    Friend WithEvents C_Mask2 As C_Mask
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents C_Mask3 As C_Mask
    Friend WithEvents Label13 As Label
    Friend WithEvents Button11 As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents Button12 As Button

    ''' <summary>
    ''' Both counters start at 1 rather than 0, so the first value used is 1.
    ''' </summary>
    Dim n_squadra_su_griglie As Integer = 1
    Dim numero_di_serie As Integer = 1
    ''' <summary>
    ''' Index bound 12 gives 13 slots, 0 through 12. Each slot stays Nothing until a DataTable is
    ''' assigned to it.
    ''' </summary>
    Dim data_griglia_generica(12) As DataTable

    ''' <summary>
    ''' Both grid flags start at 0 before any grid has been chosen.
    ''' </summary>
    Dim flag_griglia_di_partenza As Integer = 0
    Dim flag_griglia_di_arrivo As Integer = 0
    ''' <summary>
    ''' In a VB Dim list, the As clause applies to every name before it, so both variables are
    ''' Integer and start at 0.
    ''' </summary>
    Dim valore_pedana_da_spostare, valore_pettorale_da_spostare As Integer
    ''' <summary>
    ''' All four strings start as Nothing until they are assigned.
    ''' </summary>
    Dim valore_nome_da_spostare, valore_criterio_da_spostare, valore_naz_da_spostare, valore_team_da_spostare As String
    Dim valore_bib_da_spostare, valore_bib_di_arrivo As Integer
    Dim valore_squadra_di_partenza As Integer
    Dim valore_AMPM_di_partenza As Integer
    Dim nuova_pedana, nuova_squadra, nuovo_AMPM As Integer

    ''' <summary>
    ''' This table is created by its initializer, so it is never Nothing, unlike the slots of
    ''' data_griglia_generica.
    ''' </summary>
    Dim dt_da_associare As New DataTable
    Dim flag_estrai As Integer = 0
    ''' <summary>
    ''' This field has no initializer, so it starts at 0 like the explicit zeros around it.
    ''' </summary>
    Dim flag_auto_exchange As Integer
    Dim n_pedana_x_squadra_matt As Integer = 0
    Dim n_pedana_x_squadra_pome As Integer = 0
    Dim n_col_sorto_DGV1 As Integer
    Dim bib_start As Integer = 0

    Dim flag_serie_giorno_diversi As Integer = 0

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so the fields above are already set when
    ''' the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
