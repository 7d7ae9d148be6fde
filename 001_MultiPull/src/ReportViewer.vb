' Shows a report in a window whose ActiveReports viewer fills the client area. A button captioned
' with three file extensions sits above the viewer because it is added to Controls first. The
' constructor runs the designer layout and then copies its arguments (a report name, an integer,
' eight strings, a table, a ranking request model and two optional settings) into private fields.
' OnLocateDataSource answers the report engine's data request with the model's rows, so model must
' be set before the report asks for data.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Excel
Imports GrapeCity.ActiveReports.Export.Html
Imports GrapeCity.ActiveReports.Export.Pdf


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportViewer
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' Managed components are released only on an explicit dispose, and only if a container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportViewer))
        Me.Viewer1 = New GrapeCity.ActiveReports.Viewer.Win.Viewer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.SuspendLayout()
        '
        'Viewer1
        '
        Me.Viewer1.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer1.CurrentPage = 0
        Me.Viewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Viewer1.Location = New System.Drawing.Point(5, 5)
        Me.Viewer1.Name = "Viewer1"
        Me.Viewer1.PreviewPages = 0
        Me.Viewer1.Sidebar.ParametersPanel.ContextMenu = Nothing
        Me.Viewer1.Sidebar.ParametersPanel.Width = 200
        Me.Viewer1.Sidebar.SearchPanel.ContextMenu = Nothing
        Me.Viewer1.Sidebar.SearchPanel.Width = 200
        Me.Viewer1.Sidebar.ThumbnailsPanel.ContextMenu = Nothing
        Me.Viewer1.Sidebar.ThumbnailsPanel.Width = 200
        Me.Viewer1.Sidebar.ThumbnailsPanel.Zoom = 0.1R
        Me.Viewer1.Sidebar.TocPanel.ContextMenu = Nothing
        Me.Viewer1.Sidebar.TocPanel.Expanded = True
        Me.Viewer1.Sidebar.TocPanel.Text = "Table Of Contents"
        Me.Viewer1.Sidebar.TocPanel.Width = 200
        Me.Viewer1.Sidebar.Width = 200
        Me.Viewer1.Size = New System.Drawing.Size(1000, 553)
        Me.Viewer1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(756, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "  .xls   .html   .pdf"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ReportViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 563)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Viewer1)
        Me.Name = "ReportViewer"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.Text = "Multi-Pull Report"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Viewer1 As GrapeCity.ActiveReports.Viewer.Win.Viewer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    ''' <summary>
    ''' These empty or zero defaults remain until the constructor overwrites them.
    ''' </summary>
    Dim _report_da_vedere As String = String.Empty
    Dim _indice_aggiuntivo As Integer = 0
    Dim _stringa_aggiuntiva As String = String.Empty
    Dim _stringa_aggiuntiva1 As String = String.Empty
    Dim _stringa_aggiuntiva2 As String = String.Empty
    Dim _stringa_aggiuntiva3 As String = String.Empty
    Dim _stringa_aggiuntiva4 As String = String.Empty
    Dim _stringa_aggiuntiva5 As String = String.Empty
    Dim _stringa_aggiuntiva6 As String = String.Empty
    Dim _stringa_aggiuntiva7 As String = String.Empty
    ''' <summary>
    ''' No default is set here, so this stays Nothing when the caller passes Nothing.
    ''' </summary>
    Dim _dt_aggiuntiva As DataTable
    Dim dt_statistica As DataTable = New DataTable()
    ''' <summary>
    ''' Public, so callers can replace it after construction; if it is Nothing, OnLocateDataSource
    ''' throws when it reads RowsSet.
    ''' </summary>
    Public model As RankingModelUWP.generic.LiveRankingGenericRequest
    Dim vedo_premi As Integer = 0
    Dim UniqueList As Boolean
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(ReportViewer))

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist. Arguments are stored
    ''' without checks, and omitted optional arguments leave vedo_premi at 0 and UniqueList False.
    ''' </summary>
    Public Sub New(Report_da_vedere As String, Indice_Aggiuntivo As Integer, Stringa_Aggiuntiva As String, Stringa_Aggiuntiva1 As String, Stringa_Aggiuntiva2 As String, Stringa_Aggiuntiva3 As String, Stringa_Aggiuntiva4 As String, Stringa_Aggiuntiva5 As String, Stringa_Aggiuntiva6 As String, Stringa_Aggiuntiva7 As String, dt_aggiuntiva As DataTable, _model As RankingModelUWP.generic.LiveRankingGenericRequest, Optional _vedo_premi As Integer = 0, Optional _UniqueList As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        _report_da_vedere = Report_da_vedere
        _indice_aggiuntivo = Indice_Aggiuntivo
        _stringa_aggiuntiva = Stringa_Aggiuntiva
        _stringa_aggiuntiva1 = Stringa_Aggiuntiva1
        _stringa_aggiuntiva2 = Stringa_Aggiuntiva2
        _stringa_aggiuntiva3 = Stringa_Aggiuntiva3
        _stringa_aggiuntiva4 = Stringa_Aggiuntiva4
        _stringa_aggiuntiva5 = Stringa_Aggiuntiva5
        _stringa_aggiuntiva6 = Stringa_Aggiuntiva6
        _stringa_aggiuntiva7 = Stringa_Aggiuntiva7
        _dt_aggiuntiva = dt_aggiuntiva
        vedo_premi = _vedo_premi
        model = _model
        UniqueList = _UniqueList
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub OnLocateDataSource(sender As Object, args As LocateDataSourceEventArgs)

        ' ToList builds a new list, so the report binds to the rows present when it requests data.
        args.Data = model.RowsSet.ToList()
        ' c is Nothing when RowsSet is empty or the first row has no RowDataSet entries, so an
        ' empty ranking still reaches the report.
        Dim c As RankingModelUWP.generic.RowData = model.RowsSet.FirstOrDefault()?.RowDataSet.ElementAtOrDefault(0)

    End Sub
End Class
