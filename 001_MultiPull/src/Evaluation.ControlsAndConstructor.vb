' Holds the control fields and the constructor of the Evaluation report, a GrapeCity ActiveReports
' SectionReport split across partial class files. The constructor first calls InitializeComponent
' and then copies its twelve string arguments, in order, into the twelve private string fields
' declared here. Because those fields are private, only members of Evaluation can read them. The
' label and picture fields are declared WithEvents, so methods of the class can bind to their
' events through Handles clauses.
Imports GrapeCity.ActiveReports

Partial Public Class Evaluation
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Each label field is declared WithEvents, so a method with a Handles clause naming one of
    ''' these fields is attached to whatever Label object the field holds, and it follows the field
    ''' if a new object is assigned to it.
    ''' </summary>
    Private WithEvents L5Squ2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L5Squ7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L5Squ4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L5Squ1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L5Squ6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L5Squ8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L5Squ9 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The L6 and L7 groups each hold a Tir series and a Squ series numbered 1 to 9. The L5Squ
    ''' fields above are declared out of numeric order, which has no effect because each field is
    ''' reached by its name.
    ''' </summary>
    Private WithEvents L6Tir1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Tir9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L6Squ9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Tir9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents L7Squ9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' This is the only Picture control among these fields; every other control field here is a
    ''' Label.
    ''' </summary>
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture

    ''' <summary>
    ''' Dim at class level declares a Private field. The String.Empty initializer runs before the
    ''' constructor body, so each field holds an empty string until the constructor overwrites it.
    ''' </summary>
    Dim _stringa_aggiuntiva_mask1 As String = String.Empty
    Dim _stringa_aggiuntiva_mask2 As String = String.Empty
    Dim _stringa_aggiuntiva_mask3 As String = String.Empty
    Dim _stringa_aggiuntiva_mask4 As String = String.Empty
    Dim _stringa_aggiuntiva_mask5 As String = String.Empty
    Dim _stringa_aggiuntiva_mask6 As String = String.Empty
    Dim _stringa_aggiuntiva_mask7 As String = String.Empty
    Dim _stringa_aggiuntiva_mask8 As String = String.Empty
    Dim _stringa_aggiuntiva_mask9 As String = String.Empty
    Dim _stringa_aggiuntiva_mask10 As String = String.Empty
    Dim _stringa_aggiuntiva_lab5 As String = String.Empty
    Dim _stringa_aggiuntiva_mask1_gare As String = String.Empty

    ''' <summary>
    ''' The arguments map one to one, by position, onto the fields. The first ten go to the mask1
    ''' through mask10 fields, the eleventh to the lab5 field, and the twelfth to the mask1_gare
    ''' field. An argument passed as Nothing is stored as Nothing and replaces the empty-string
    ''' default.
    ''' </summary>
    Public Sub New(ByVal Stringa_Aggiuntiva_mask1 As String, ByVal Stringa_Aggiuntiva_mask2 As String, _
                    ByVal Stringa_Aggiuntiva_mask3 As String, ByVal Stringa_Aggiuntiva_mask4 As String, _
                    ByVal Stringa_Aggiuntiva_mask5 As String, ByVal Stringa_Aggiuntiva_mask6 As String, _
                    ByVal Stringa_Aggiuntiva_mask7 As String, ByVal Stringa_Aggiuntiva_mask8 As String, _
                    ByVal Stringa_Aggiuntiva_mask9 As String, ByVal Stringa_Aggiuntiva_mask10 As String, _
                    ByVal Stringa_aggiuntiva_lab5 As String, ByVal Stringa_aggiuntiva_mask1_gare As String)
        InitializeComponent()

        ' These assignments come after InitializeComponent, so any code it runs still sees every
        ' one of these fields at its String.Empty initial value.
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
        ' The lab5 and mask1_gare values come last in the parameter list, after the ten numbered
        ' mask strings. They are stored the same way, with no checks or changes to the text.
        _stringa_aggiuntiva_lab5 = Stringa_aggiuntiva_lab5
        _stringa_aggiuntiva_mask1_gare = Stringa_aggiuntiva_mask1_gare

    End Sub

End Class
