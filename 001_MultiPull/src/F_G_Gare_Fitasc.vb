Imports log4net
Imports System.Net.Sockets
Imports System.Net.IPEndPoint
Imports Newtonsoft.Json
Imports System.ComponentModel
Imports LomaCons.InstallKey.ClientSide
Imports System.Windows
Imports MultiPullObjectModelSpotLight
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Html.Section
Imports GrapeCity.ActiveReports.Export.Html.Renderer
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Extensibility
Imports GrapeCity.ActiveReports.Rendering.Core
Imports Multi_Pull.Utilities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container field for the form's non-visual components; it has no initializer, so it stays
    ''' Nothing until assigned, and any code that disposes it must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any handler with a Handles clause on these items attaches when the
    ''' field is assigned and detaches if the field is reassigned or set to Nothing.
    ''' </summary>
    Friend WithEvents Da1ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Da10ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Da100ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Da1000ToolStripMenuItem2 As ToolStripMenuItem
    ''' <summary>
    ''' A second set of four items that mirrors the first, with suffix 3 instead of 2.
    ''' </summary>
    Friend WithEvents Da1ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents Da10ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents Da100ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents Da1000ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents Button1 As Button
    ''' <summary>
    ''' The fully qualified type pins the Windows Forms check box, whatever the imported namespaces
    ''' offer under the same short name.
    ''' </summary>
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' All three are String and start as Nothing, not as empty strings, so any check on them must
    ''' cover Nothing.
    ''' </summary>
    Private giorno, mese, anno As String

End Class
