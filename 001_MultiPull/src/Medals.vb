' Defines an ActiveReports section report whose constructor builds its layout and whose disposal
' is handled by the base report class.
Imports MySql.Data.MySqlClient
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Export
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Ionic.Zip
Imports Newtonsoft.Json
''' <summary>
'''   define functions used for reporting.
''' </summary>
Partial Public Class Medals
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents lets handler methods attach to the page header and footer events with Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base report is disposed whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
