' Windows Forms window declaring its buttons, labels, picture boxes, combo boxes, timers and
' dialogs, plus state arrays and counters for up to eight image entries. The constructor builds
' the controls, and Dispose releases the component container before the base form. A single shared
' logger is tied to this form type.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause naming one of them is
    ''' rebound automatically whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents MaskedTextBox1 As MaskedTextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents Button36 As Button
    Friend WithEvents TempoAttesaLabel As Label
    Friend WithEvents CodaPacchettiLabel As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents StatusMonitorLabel As Label
    Friend WithEvents Button15 As Button

    Dim dt_immagini As New DataTable
    ''' <summary>
    ''' An upper bound of 7 gives each of these five arrays eight elements, indices 0 through 7.
    ''' </summary>
    Dim identity_image(7) As Integer
    Dim lab3_scorre(7) As String
    Dim lab2_tipo_scorre(7) As Integer
    Dim pos_scorre(7) As Integer
    Dim maskdurata_scorre(7) As Integer

    Dim verso_scorrimento As Integer
    Dim step_scorrimento As Integer
    ''' <summary>
    ''' These two counters start at 1, while the other integer fields default to 0.
    ''' </summary>
    Dim image_rif As Integer = 1
    Dim rif_identity_mask As Integer = 1

    Dim tipo_collegamento As Integer

    ''' <summary>
    ''' Shared and ReadOnly, so every instance of the form writes through one logger named after
    ''' this type.
    ''' </summary>
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(FullGraphicScoreboard))

    ''' <summary>
    ''' The controls are created in InitializeComponent, so until it returns, the control fields are
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed if disposing the container
        ' throws. The container is released only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
