Imports System
Imports System.Collections.Generic


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_G_Gare_ranges
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Created empty with the form and filled later. Dim at class level makes it private to this
    ''' form.
    ''' </summary>
    Dim dt_gare As New DataTable

    ''' <summary>
    ''' Every WithEvents control above is Nothing until InitializeComponent has run, so it must come
    ''' first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when called from the finalizer, and managed components must then
            ' be left alone. components stays Nothing when the designer added no container-owned
            ' component.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is always released, even when disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
