' Checks twelve schema entry controls on the form for repeated values and for gaps in their
' sequence, and empties the entries that fail. controlli_campi runs two passes in a fixed order.
' The first compares the TextBox1 of C_Schema251 through C_Schema2512 pairwise for duplicates.
' Only if that pass clears nothing does the second require the filled fields to form an unbroken
' run starting from the first. Every offending field is emptied through cancello_campo_sbagliato,
' which also zeroes the matching vg_campo_odt_usatoN value and vg_campo_rif and calls
' evidenza_campo_rif(0), and each failing pass shows a single information message.
Partial Public Class F_G_Gare_ranges
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works directly on the controls as currently filled and changes them in place; it returns
    ''' nothing, so callers see its outcome only through emptied fields, reset shared values and at
    ''' most one message box per call.
    ''' </summary>
    Public Sub controlli_campi()
        ' indice_errato viene settato per segnalare quale schema ha un errore ed verrà fatto un messagebox di errore
        Dim indice_errato As Integer = 0
        ' scopo del campo verificare se qualche campo è ripetuto
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema252.TextBox1.Text Then indice_errato = 2 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema253.TextBox1.Text Then indice_errato = 3 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema254.TextBox1.Text Then indice_errato = 4 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema255.TextBox1.Text Then indice_errato = 5 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema256.TextBox1.Text Then indice_errato = 6 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema257.TextBox1.Text Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema251.TextBox1.Text <> "" And C_Schema251.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        ' Clearing happens as soon as a match is found, so later rows read fields that are already
        ' empty. With 252, 254 and 256 all holding "X", 254 is cleared against 252, 256 is cleared
        ' against 252, and the rows starting from 254 skip it because it is now blank.
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema253.TextBox1.Text Then indice_errato = 3 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema254.TextBox1.Text Then indice_errato = 4 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema255.TextBox1.Text Then indice_errato = 5 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema256.TextBox1.Text Then indice_errato = 6 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema257.TextBox1.Text Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text <> "" And C_Schema252.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema254.TextBox1.Text Then indice_errato = 4 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema255.TextBox1.Text Then indice_errato = 5 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema256.TextBox1.Text Then indice_errato = 6 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema257.TextBox1.Text Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text <> "" And C_Schema253.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema255.TextBox1.Text Then indice_errato = 5 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema256.TextBox1.Text Then indice_errato = 6 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema257.TextBox1.Text Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text <> "" And C_Schema254.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema256.TextBox1.Text Then indice_errato = 6 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema257.TextBox1.Text Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text <> "" And C_Schema255.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema256.TextBox1.Text <> "" And C_Schema256.TextBox1.Text = C_Schema257.TextBox1.Text Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema256.TextBox1.Text <> "" And C_Schema256.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema256.TextBox1.Text <> "" And C_Schema256.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema256.TextBox1.Text <> "" And C_Schema256.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema256.TextBox1.Text <> "" And C_Schema256.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema256.TextBox1.Text <> "" And C_Schema256.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema257.TextBox1.Text <> "" And C_Schema257.TextBox1.Text = C_Schema258.TextBox1.Text Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema257.TextBox1.Text <> "" And C_Schema257.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema257.TextBox1.Text <> "" And C_Schema257.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema257.TextBox1.Text <> "" And C_Schema257.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema257.TextBox1.Text <> "" And C_Schema257.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema258.TextBox1.Text <> "" And C_Schema258.TextBox1.Text = C_Schema259.TextBox1.Text Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema258.TextBox1.Text <> "" And C_Schema258.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema258.TextBox1.Text <> "" And C_Schema258.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema258.TextBox1.Text <> "" And C_Schema258.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema259.TextBox1.Text <> "" And C_Schema259.TextBox1.Text = C_Schema2510.TextBox1.Text Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema259.TextBox1.Text <> "" And C_Schema259.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema259.TextBox1.Text <> "" And C_Schema259.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        If C_Schema2510.TextBox1.Text <> "" And C_Schema2510.TextBox1.Text = C_Schema2511.TextBox1.Text Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        If C_Schema2510.TextBox1.Text <> "" And C_Schema2510.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        ' This is the last pair. The rows cover all 66 pairs of the twelve fields, eleven for the
        ' first field down to one here, so no repeated value among filled fields escapes the pass.
        If C_Schema2511.TextBox1.Text <> "" And C_Schema2511.TextBox1.Text = C_Schema2512.TextBox1.Text Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        ' se esiste un campo ripetuto non continuo a controllare la continuità dell'inserimento
        If indice_errato > 0 Then
            ' One message covers all duplicates, however many fields were emptied, using the first
            ' resource string.
            MsgBox(Global.Resources.Master.Resources.stringhe.F_G_Gare_Ranges_msg1, MsgBoxStyle.Information, "Multi-Pull")
            ' Leaving here skips the gap pass. Fields emptied as duplicates can themselves leave
            ' gaps, and those are only reported by a later call.
            Exit Sub
        End If
        ' scopo che se non vi sono campi doppi verifica che sia stata inserita continuamente senza salti i rami

        If C_Schema251.TextBox1.Text = "" And C_Schema252.TextBox1.Text <> "" Then indice_errato = 2 : cancello_campo_sbagliato(indice_errato)
        If C_Schema252.TextBox1.Text = "" And C_Schema253.TextBox1.Text <> "" Then indice_errato = 3 : cancello_campo_sbagliato(indice_errato)
        If C_Schema253.TextBox1.Text = "" And C_Schema254.TextBox1.Text <> "" Then indice_errato = 4 : cancello_campo_sbagliato(indice_errato)
        If C_Schema254.TextBox1.Text = "" And C_Schema255.TextBox1.Text <> "" Then indice_errato = 5 : cancello_campo_sbagliato(indice_errato)
        If C_Schema255.TextBox1.Text = "" And C_Schema256.TextBox1.Text <> "" Then indice_errato = 6 : cancello_campo_sbagliato(indice_errato)
        If C_Schema256.TextBox1.Text = "" And C_Schema257.TextBox1.Text <> "" Then indice_errato = 7 : cancello_campo_sbagliato(indice_errato)
        If C_Schema257.TextBox1.Text = "" And C_Schema258.TextBox1.Text <> "" Then indice_errato = 8 : cancello_campo_sbagliato(indice_errato)
        If C_Schema258.TextBox1.Text = "" And C_Schema259.TextBox1.Text <> "" Then indice_errato = 9 : cancello_campo_sbagliato(indice_errato)
        If C_Schema259.TextBox1.Text = "" And C_Schema2510.TextBox1.Text <> "" Then indice_errato = 10 : cancello_campo_sbagliato(indice_errato)
        If C_Schema2510.TextBox1.Text = "" And C_Schema2511.TextBox1.Text <> "" Then indice_errato = 11 : cancello_campo_sbagliato(indice_errato)
        ' Only this forward direction is checked, so a filled run followed by trailing empty
        ' fields is accepted as complete.
        If C_Schema2511.TextBox1.Text = "" And C_Schema2512.TextBox1.Text <> "" Then indice_errato = 12 : cancello_campo_sbagliato(indice_errato)

        ' Fires once for any number of fields emptied by the gap pass, using the second resource
        ' string; cleared values are not restored.
        If indice_errato > 0 Then
            MsgBox(Global.Resources.Master.Resources.stringhe.F_G_Gare_Ranges_msg2, MsgBoxStyle.Information, "Multi-Pull")
        End If

    End Sub

    ''' <summary>
    ''' Resets the schema field chosen by indice, where 1 to 12 map to C_Schema251 through
    ''' C_Schema2512. It empties that field's TextBox1 and Label9 and sets its vg_campo_odt_usatoN
    ''' to 0, so the field and its stored counterpart stay in step.
    ''' </summary>
    Private Sub cancello_campo_sbagliato(ByVal indice As Integer)
        ' An indice outside 1 to 12 matches no Case, so no field is touched, but the shared reset
        ' after the Select still runs.
        Select Case indice
            Case 1
                C_Schema251.TextBox1.Text = ""
                C_Schema251.Label9.Text = ""
                vg_campo_odt_usato1 = 0
            Case 2
                C_Schema252.TextBox1.Text = ""
                C_Schema252.Label9.Text = ""
                vg_campo_odt_usato2 = 0
            Case 3
                C_Schema253.TextBox1.Text = ""
                C_Schema253.Label9.Text = ""
                vg_campo_odt_usato3 = 0
            Case 4
                C_Schema254.TextBox1.Text = ""
                C_Schema254.Label9.Text = ""
                vg_campo_odt_usato4 = 0
            Case 5
                C_Schema255.TextBox1.Text = ""
                C_Schema255.Label9.Text = ""
                vg_campo_odt_usato5 = 0
            Case 6
                C_Schema256.TextBox1.Text = ""
                C_Schema256.Label9.Text = ""
                vg_campo_odt_usato6 = 0
            Case 7
                C_Schema257.TextBox1.Text = ""
                C_Schema257.Label9.Text = ""
                vg_campo_odt_usato7 = 0
            Case 8
                C_Schema258.TextBox1.Text = ""
                C_Schema258.Label9.Text = ""
                vg_campo_odt_usato8 = 0
            Case 9
                C_Schema259.TextBox1.Text = ""
                C_Schema259.Label9.Text = ""
                vg_campo_odt_usato9 = 0
            Case 10
                C_Schema2510.TextBox1.Text = ""
                C_Schema2510.Label9.Text = ""
                vg_campo_odt_usato10 = 0
            Case 11
                C_Schema2511.TextBox1.Text = ""
                C_Schema2511.Label9.Text = ""
                vg_campo_odt_usato11 = 0
            Case 12
                C_Schema2512.TextBox1.Text = ""
                C_Schema2512.Label9.Text = ""
                vg_campo_odt_usato12 = 0
        End Select
        ' These two steps run on every call, whichever field was cleared. A single controlli_campi
        ' call that finds several duplicates or gaps therefore resets vg_campo_rif to 0 and calls
        ' evidenza_campo_rif(0) once per cleared field.
        vg_campo_rif = 0
        evidenza_campo_rif(0)
    End Sub

End Class
