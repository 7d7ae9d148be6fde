''' <summary>
''' Lets the user choose one of seven sort fields, and each radio button writes its position (0 to
''' 6) into the shared variable appo_num, where code outside this form can read it. Captions are
''' filled from the localized string resources when the form loads.
''' </summary>
Public Class Scelta_Sort

    ''' <summary>
    ''' Captions are set at run time from the string resources rather than in the designer, so they
    ''' follow the current UI culture.
    ''' </summary>
    Private Sub Scelta_Sort_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Sort"
        Me.Icon = My.Resources.cerchi_new
        Label1.Text = Global.Resources.Master.Resources.stringhe.ordina_per
        RadioButton1.Text = Global.Resources.Master.Resources.stringhe.Generic_Nome
        RadioButton2.Text = Global.Resources.Master.Resources.stringhe.Generic_Pettorale
        RadioButton3.Text = Global.Resources.Master.Resources.stringhe.Generic_Categoria
        RadioButton4.Text = Global.Resources.Master.Resources.stringhe.Generic_Qualifica
        RadioButton5.Text = Global.Resources.Master.Resources.stringhe.Generic_Società
        RadioButton6.Text = Global.Resources.Master.Resources.stringhe.Generic_Tessera
        RadioButton7.Text = Global.Resources.Master.Resources.stringhe.Generic_Nazione
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, and these handlers do not test
    ''' Checked, so appo_num holds the value from whichever button raised the event last; choosing
    ''' RadioButton3, for example, gives 2.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        appo_num = 0
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        appo_num = 1
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        appo_num = 2
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        appo_num = 3
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        appo_num = 4
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        appo_num = 5
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        appo_num = 6
    End Sub

    ''' <summary>
    ''' The form is disposed as it closes, so a closed instance cannot be shown again and each use
    ''' needs a new one.
    ''' </summary>
    Private Sub Scelta_Sort_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MyBase.Dispose()
    End Sub
End Class
