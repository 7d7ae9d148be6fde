' Walks the user through setting up a competition step by step and opens the evaluation window.
' label_help checks the setup fields in a fixed order and highlights the first missing one in
' yellow. It then passes a step index to disabilito_tutto, which enables only the menus reachable
' so far, and it shows a matching hint in Label100. apri_evaluation opens the evaluation form only
' when a competition is selected, at least one field is in use and a discipline is given. The
' checkbox handlers stop CheckBox1 from staying on while CheckBox2 is checked, and they set
' flag_salva so the change is saved.
Imports System.Data.SqlClient
Imports Scs
Imports Resources.Master.Resources

Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' vg_evaluation comes from Label6's text; the parameter only matters by being non-empty.
    ''' Label6 equal to nome_disciplina(1) gives 2, and any other text gives 1. An empty disciplina
    ''' leaves 0, which leads to the msg3 box.
    ''' </summary>
    Public Sub apri_evaluation(disciplina As String)

        If vg_gara_sel > 0 Then
            vg_evaluation = 0
            If disciplina <> "" Then
                Select Case Label6.Text
                    Case nome_disciplina(1)
                        vg_evaluation = 2
                    Case Else
                        vg_evaluation = 1

                End Select

            End If
            ' Counts how many of the twelve vg_campo_odt_usato globals are positive. Only whether
            ' the total is zero is used.
            Dim cont As Integer
            cont = 0
            If vg_campo_odt_usato1 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato2 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato3 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato4 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato5 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato6 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato7 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato8 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato9 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato10 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato11 > 0 Then
                cont = cont + 1
            End If
            If vg_campo_odt_usato12 > 0 Then
                cont = cont + 1
            End If

            ' When no field is in use, the message box appears and the method returns before the
            ' discipline is even considered.
            If cont = 0 Then
                Dim ku As New U_MsgBox_ok(stringhe.epmenu_msgoperazioneno, 3, stringhe.F_G_Gare_msg2, "")
                ku.ShowDialog()
                Exit Sub
            End If
            If vg_evaluation > 0 Then

                ' The masked texts are passed in the order C_Mask3, C_Mask1, C_Mask2. ShowDialog
                ' blocks until the evaluation form closes.
                Dim f_eval As F_G_Gare_Evaluation_Fitasc = New F_G_Gare_Evaluation_Fitasc(C_Mask3.MaskedTextBox1.Text, C_Mask1.MaskedTextBox1.Text, C_Mask2.MaskedTextBox1.Text)
                f_eval.ShowDialog()
            Else
                Dim ku As New U_MsgBox_ok(stringhe.epmenu_msgoperazioneno, 3, stringhe.F_G_Gare_msg3, "")
                ku.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The first failed check jumps to stampa, so later steps stay locked. For example, with
    ''' TextBox1 filled and Label15 set to "---", indice becomes 1: the Gara menu turns yellow, only
    ''' it and Button6 stay enabled, and Label100 shows msg5.
    ''' </summary>
    Public Sub label_help()
        Dim indice As Integer
        indice = 0
        If vg_gara_sel > 0 Then
            If TextBox1.Text = "" Then
                ' disabilito_tutto(0) calls colori_normali, which whitens TextBox1, so the yellow
                ' has to be set after that call.
                disabilito_tutto(indice)
                TextBox1.BackColor = Color.Yellow
                GoTo stampa
            Else
                ' Each check that passes calls colori_normali, which clears highlights left over
                ' from an earlier call.
                colori_normali()
            End If
            If Label15.Text = "---" Or Label15.Text = "" Then
                GaraToolStripMenuItem.BackColor = Color.Yellow

                indice = 1
                disabilito_tutto(indice)
                GoTo stampa

            Else
                colori_normali()
            End If
            If Label6.Text = "---" Or Label6.Text = "" Then
                GareToolStripMenuItem.BackColor = Color.Yellow
                indice = 2
                disabilito_tutto(indice)
                GoTo stampa

            Else
                colori_normali()
            End If
            ' Unlike Label15 and Label6, an empty Label2 counts as filled; only "---" stops here.
            If Label2.Text = "---" Then
                RangesToolStripMenuItem1.BackColor = Color.Yellow

                indice = 3
                disabilito_tutto(indice)
                GoTo stampa

            Else
                colori_normali()
            End If

            ' 100 marks every step as complete and unlocks the full menu set.
            indice = 100
            disabilito_tutto(indice)


        Else
            TextBox1.BackColor = Color.Yellow
            disabilito_tutto(indice)

        End If
stampa:
        ' Only 0, 1, 2, 3 and 100 set a hint. label_help never produces 4 or 5, so no hint is
        ' written for them.
        Select Case indice
            Case 0
                Label100.Text = stringhe.F_G_Gare_msg4

            Case 1
                Label100.Text = stringhe.F_G_Gare_msg5

            Case 2
                Label100.Text = stringhe.F_G_Gare_msg6

            Case 3
                Label100.Text = stringhe.F_G_Gare_msg7

            Case 100
                Label100.Text = stringhe.F_G_Gare_msg8

        End Select
    End Sub
    ''' <summary>
    ''' Resets exactly the four controls that label_help can highlight.
    ''' </summary>
    Private Sub colori_normali()
        TextBox1.BackColor = Color.White
        GaraToolStripMenuItem.BackColor = Control.DefaultBackColor
        GareToolStripMenuItem.BackColor = Control.DefaultBackColor
        RangesToolStripMenuItem1.BackColor = Control.DefaultBackColor
    End Sub
    ''' <summary>
    ''' Disables everything first, then re-enables controls step by step, each case adding to the
    ''' one before. Cases 4 and 5 are not reached from label_help.
    ''' </summary>
    Private Sub disabilito_tutto(indice As Integer)
        GaraToolStripMenuItem.Enabled = False
        GareToolStripMenuItem.Enabled = False
        RangesToolStripMenuItem1.Enabled = False
        EconomicalToolStripMenuItem.Enabled = False
        ClassificationToolStripMenuItem1.Enabled = False
        TypeToolStripMenuItem1.Enabled = False
        EvaluationToolStripMenuItem.Enabled = False
        CheckBox1.Enabled = False
        CheckBox2.Enabled = False
        Button6.Enabled = False
        Button6.BackColor = SystemColors.Control

        Select Case indice
            Case 0
                colori_normali()

            Case 1
                GaraToolStripMenuItem.Enabled = True

                Button6.Enabled = True
                Button6.BackColor = Color.Yellow
            Case 2
                GaraToolStripMenuItem.Enabled = True
                GareToolStripMenuItem.Enabled = True

            Case 3
                GaraToolStripMenuItem.Enabled = True


                GareToolStripMenuItem.Enabled = True

                RangesToolStripMenuItem1.Enabled = True

            Case 4
                GaraToolStripMenuItem.Enabled = True

                GareToolStripMenuItem.Enabled = True

                RangesToolStripMenuItem1.Enabled = True
                C_Mask3.MaskedTextBox1.Enabled = True

            Case 5
                GaraToolStripMenuItem.Enabled = True

                GareToolStripMenuItem.Enabled = True

                RangesToolStripMenuItem1.Enabled = True

            Case 100

                colori_normali()

                GaraToolStripMenuItem.Enabled = True

                GareToolStripMenuItem.Enabled = True

                RangesToolStripMenuItem1.Enabled = True

                EconomicalToolStripMenuItem.Enabled = True
                ClassificationToolStripMenuItem1.Enabled = True
                TypeToolStripMenuItem1.Enabled = True
                EvaluationToolStripMenuItem.Enabled = True
                ' CheckBox1 is offered only when vg_discipline_atene matches nome_disciplina
                ' entries 0, 1, 2, 9 or 15, and only while CheckBox2 is unchecked; otherwise it is
                ' cleared.
                If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                    If CheckBox2.Checked = True Then
                        CheckBox1.Enabled = False
                        CheckBox1.Checked = False
                    Else
                        CheckBox1.Enabled = True
                    End If


                Else
                    CheckBox1.Enabled = False
                    CheckBox1.Checked = False
                End If

                CheckBox2.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' With vg_tipo_gara equal to 2, only unchecking CheckBox2 acts here: it re-enables CheckBox1
    ''' for the same five disciplines. For other competition types, only checking CheckBox2 acts: it
    ''' clears CheckBox1, resets vg_posizioni_scorrere and updates the configuration through
    ''' ConfigHelper.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If vg_tipo_gara = 2 Then
            If CheckBox2.Checked = False Then
                If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                    CheckBox1.Enabled = True
                Else
                    CheckBox1.Enabled = False
                    CheckBox1.Checked = False
                End If

                flag_salva = 1
            End If
        Else
            If CheckBox2.Checked = True Then
                CheckBox1.Enabled = False
                ' Clearing a checked CheckBox1 raises its CheckedChanged event, so
                ' CheckBox1_CheckedChanged runs too.
                CheckBox1.Checked = False
                vg_posizioni_scorrere = "1;1;4;1;3;5;1;3;5;6;1;2;3;4;5;1;2;3;4;5;6"
                ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_scorrere())
                flag_salva = 1
            End If

        End If

    End Sub

    ''' <summary>
    ''' Any change marks the form as unsaved unless disable_flag_salva is non-zero, which lets code
    ''' that sets the box itself leave flag_salva alone.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If disable_flag_salva = 0 Then
            flag_salva = 1
        End If
    End Sub


End Class
