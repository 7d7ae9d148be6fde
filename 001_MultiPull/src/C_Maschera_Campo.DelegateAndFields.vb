Imports System.Data.SqlTypes
Imports System.Runtime.Serialization.Formatters.Binary
Imports log4net
Imports Ionic
Imports System.Windows.Forms
Imports Multi_Pull.C_Setting


Partial Public Class C_Maschera_Campo
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub apri_F_G_Risultati_FITASCEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Results rows for the field in Label158 and the round in Label159, as last loaded by
    ''' aggiorna_griglia.
    ''' </summary>
    Private dt_estrai_risultati As DataTable
    ''' <summary>
    ''' Prefix placed before the day value in Label1.
    ''' </summary>
    Private label_giorno As String
End Class
