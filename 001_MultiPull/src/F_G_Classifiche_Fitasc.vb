' Declares a Windows Forms window's grids, buttons, masked inputs and other controls, plus the
' private state it keeps, and disposes its component container when closed; the constructor builds
' the controls through InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form still releases its own resources even if disposing
        ' the component container throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization, and only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and moves those
    ''' bindings to a new object if a field is reassigned.
    ''' </summary>
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents C_Mask2 As C_Mask
    Friend WithEvents C_Mask1 As C_Mask
    Friend WithEvents Button2 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Button9 As Button
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button10 As Button

    Private numero_di_serie As Integer = 1
    Private serie_ep As Integer
    ''' <summary>
    ''' Both tables share the same typed schema and are created by field initializers, so they are
    ''' empty but not Nothing when the constructor body starts.
    ''' </summary>
    Private dt_classifica As New DataSet_mp.tab_classificheDataTable()
    Private dt_classifica_no_ranking As New DataSet_mp.tab_classificheDataTable()
    Private numero_finale_in_vista As Integer = 0
    Private time_minuti As Integer
    Private time_minuti_string As String
    Private cat As String
    Private giorno_gara As Integer
    Private flag_griglia_di_partenza As Integer = 0
    Private valore_pedana_da_spostare As Integer
    Private squadravera_fin_ck13 As Integer
    Private stringa_sh As String
    Private flag_aggiorno_elenco_class As Integer = 0

    ''' <summary>
    ''' Field initializers above run before this body, so the tables already exist when the controls
    ''' are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
