' Shows the Evaluation report in a viewer window. The constructor only stores a report key and
' twelve strings. The Load handler picks the report by that key, passes the strings to Evaluation
' in the same order, binds the document to Viewer1 and runs it. The epmenu timer is switched off
' on load and back on when the form closes, so the two handlers work as a pair.
Imports GrapeCity.ActiveReports

Public Class ReportViewer_eva

    ''' <summary>
    ''' Report key read by the Load handler; only "evaluation" produces a report.
    ''' </summary>
    Private _report_da_vedere As String = String.Empty
    Private _stringa_aggiuntiva_mask1 As String = String.Empty
    Private _stringa_aggiuntiva_mask2 As String = String.Empty
    Private _stringa_aggiuntiva_mask3 As String = String.Empty
    Private _stringa_aggiuntiva_mask4 As String = String.Empty
    Private _stringa_aggiuntiva_mask5 As String = String.Empty
    Private _stringa_aggiuntiva_mask6 As String = String.Empty
    Private _stringa_aggiuntiva_mask7 As String = String.Empty
    Private _stringa_aggiuntiva_mask8 As String = String.Empty
    Private _stringa_aggiuntiva_mask9 As String = String.Empty
    Private _stringa_aggiuntiva_mask10 As String = String.Empty
    Private _stringa_aggiuntiva_lab5 As String = String.Empty
    Private _stringa_aggiuntiva_mask1_gare As String = String.Empty


    ''' <summary>
    ''' Only stores the arguments. Nothing is built until the form loads, so the values must be
    ''' final when the form is constructed.
    ''' </summary>
    Public Sub New(ByVal Report_da_vedere As String,
                      ByVal Stringa_Aggiuntiva_mask1 As String,
                       ByVal Stringa_Aggiuntiva_mask2 As String,
                       ByVal Stringa_Aggiuntiva_mask3 As String,
                       ByVal Stringa_Aggiuntiva_mask4 As String,
                       ByVal Stringa_Aggiuntiva_mask5 As String,
                       ByVal Stringa_Aggiuntiva_mask6 As String,
                       ByVal Stringa_Aggiuntiva_mask7 As String,
                       ByVal Stringa_Aggiuntiva_mask8 As String,
                       ByVal Stringa_Aggiuntiva_mask9 As String,
                       ByVal Stringa_Aggiuntiva_mask10 As String,
                       ByVal Stringa_aggiuntiva_lab5 As String,
                       ByVal Stringa_aggiuntiva_mask1_gare As String)

        ' Il metodo InitializeComponent() richiesto per la finestra di progettazione
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

        _report_da_vedere = Report_da_vedere
        _stringa_aggiuntiva_mask1 = Stringa_Aggiuntiva_mask1
        _stringa_aggiuntiva_mask2 = Stringa_Aggiuntiva_mask2
        _stringa_aggiuntiva_mask3 = Stringa_Aggiuntiva_mask3
        _stringa_aggiuntiva_mask4 = Stringa_Aggiuntiva_mask4
        _stringa_aggiuntiva_mask5 = Stringa_Aggiuntiva_mask5
        _stringa_aggiuntiva_mask6 = Stringa_Aggiuntiva_mask6
        _stringa_aggiuntiva_mask7 = Stringa_Aggiuntiva_mask7
        _stringa_aggiuntiva_mask8 = Stringa_Aggiuntiva_mask8
        _stringa_aggiuntiva_mask9 = Stringa_Aggiuntiva_mask9
        _stringa_aggiuntiva_mask10 = Stringa_Aggiuntiva_mask10
        _stringa_aggiuntiva_lab5 = Stringa_aggiuntiva_lab5
        _stringa_aggiuntiva_mask1_gare = Stringa_aggiuntiva_mask1_gare

    End Sub

    Private Sub ReportViewer_eva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Paired with the FormClosing handler, which turns the timer back on.
        epmenu.Timer1.Enabled = False

        Me.Cursor = Cursors.WaitCursor

        Me.Text = "Multi-Pull - " + Resources.Master.Resources.stringhe.Generic_Stampa
        Me.Icon = My.Resources.cerchi_new

        ' Any key other than "evaluation" leaves Viewer1 empty, and the cursor is still restored
        ' below.
        Select Case _report_da_vedere

            Case "evaluation"

                ' The twelve strings reach Evaluation in constructor order; swapping two arguments
                ' here would swap what Evaluation receives.
                Dim stampo = New Evaluation(_stringa_aggiuntiva_mask1, _stringa_aggiuntiva_mask2, _stringa_aggiuntiva_mask3, _stringa_aggiuntiva_mask4, _stringa_aggiuntiva_mask5, _stringa_aggiuntiva_mask6, _stringa_aggiuntiva_mask7, _stringa_aggiuntiva_mask8, _stringa_aggiuntiva_mask9, _stringa_aggiuntiva_mask10, _stringa_aggiuntiva_lab5, _stringa_aggiuntiva_mask1_gare)
                ' As in the receipt, the viewer gets the document before Run fills it.
                Me.Viewer1.Document = stampo.Document
                stampo.Document.Printer.PrinterName = ""
                stampo.Run()

        End Select
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Re-enables the epmenu timer that Load turned off, then disposes the form.
    ''' </summary>
    Sub ReportViewer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        epmenu.Timer1.Enabled = True
        MyBase.Dispose()

    End Sub
End Class
