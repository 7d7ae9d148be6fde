' Loads one of seven preview slots of a slide sequence with a placeholder picture for the slide's
' kind, and records that slot's caption, duration, unit code and position in parallel arrays. Each
' loader maps indice 1 to 7 onto PictureBox1 to PictureBox7 and loads a fixed file from the
' Miscellaneus folder under the application base directory. When centralle_si_no is 1, the same
' values are also copied into the central detail controls (Label3, MaskedTextBox1, Label2,
' Label4), so a caller can either fill a slot silently or fill it and show it at once. The arrays
' lab3_scorre, maskdurata_scorre, lab2_tipo_scorre and pos_scorre belong to the form and use the
' same slot number as the picture boxes.
Imports System.IO

Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills a slot as a squads slide, using squads.jpg as the picture and the caller's descrizione
    ''' as the caption. An indice outside 1 to 7 matches no Case, so no picture box changes, but the
    ''' four arrays are still written at that index.
    ''' </summary>
    Private Sub servizio_carico_final_pict(indice As Integer, descrizione As String, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                ' Path.Combine gets a single string that is already concatenated, so the separator
                ' comes from the "/Miscellaneus/..." literal and the string is returned as is.
                ' Image.FromFile throws if the file is missing or is not a valid image, and that
                ' ends the method before any label or array is set.
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/squads.jpg")))
        End Select
        ' Only the value 1 refreshes the central controls. Any other value, including 0, leaves
        ' them showing whichever slot was displayed before.
        If centralle_si_no = 1 Then
            Label3.Text = descrizione
            ' durata is an Integer, and assigning it to Text converts it implicitly, e.g. 10
            ' becomes "10".
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            ' Builds a label from at most the first 15 characters of appo2, then an underscore and
            ' the position. For example, appo2 "ABCDEFGHIJKLMNOPQR" with pos 3 gives
            ' "ABCDEFGHIJKLMNO_3"; a shorter appo2 is kept whole.
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        ' The arrays are written whatever centralle_si_no is, so they keep the slot's state even
        ' when the central controls are not refreshed.
        lab3_scorre(indice) = descrizione
        maskdurata_scorre(indice) = durata
        ' Type code 0 goes with the "sec." unit shown in Label2. Among these loaders, only the
        ' video loader stores 1, which goes with "fps".
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos
    End Sub

    ''' <summary>
    ''' Fills a slot as a finalist entry, using finalist.jpg as the picture and, as the caption, the
    ''' name from the ds_tiratori row that matches both gara and pettorale.
    ''' </summary>
    Private Sub servizio_carico_entry_pict(indice As Integer, pettorale As Integer, gara As Integer, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/finalist.jpg")))
        End Select

        Dim row_cerca() As DataRow
        ' Builds the DataTable.Select filter by concatenation. For example, gara 5 and pettorale
        ' 12 give "gara=5 AND pettorale=12". Both are Integers, so only numeric values are placed
        ' in the expression.
        row_cerca = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pettorale)

        ' If several rows share the same gara and pettorale, only the first returned row supplies
        ' the name.
        If row_cerca.Length > 0 Then
            If centralle_si_no = 1 Then
                ' Replace turns every "?" in the name into an apostrophe before it is shown, e.g.
                ' "D?Angelo" becomes "D'Angelo". The same conversion is repeated for the array
                ' below, so the two must change together.
                Label3.Text = Replace(row_cerca(0).Item("nome"), "?", "'")
            End If
            lab3_scorre(indice) = Replace(row_cerca(0).Item("nome"), "?", "'")
        Else
            ' With no matching row, the array caption is emptied but Label3 is not touched. With
            ' centralle_si_no 1, it keeps its previous text while the duration, unit and Label4
            ' are still updated below.
            lab3_scorre(indice) = ""
        End If
        ' This block is separate from the lookup so the duration and position fields are refreshed
        ' even when the shooter is not found.
        If centralle_si_no = 1 Then
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos

    End Sub

    ''' <summary>
    ''' Fills a slot using odt.jpg as the picture. The caption is the localized Generic_Giorno text,
    ''' then ": ", then giorno; e.g. giorno 2 gives that text followed by ": 2".
    ''' </summary>
    Private Sub servizio_carico_odt_pict(indice As Integer, giorno As Integer, gara As Integer, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/odt.jpg")))
        End Select
        If centralle_si_no = 1 Then
            ' The caption is built here and again for the array below; both expressions must stay
            ' identical so the central view matches the stored slot.
            Label3.Text = Global.Resources.Master.Resources.stringhe.Generic_Giorno & ": " & giorno
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        lab3_scorre(indice) = Global.Resources.Master.Resources.stringhe.Generic_Giorno & ": " & giorno
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos

    End Sub

    ''' <summary>
    ''' Fills a slot using Time.jpg as the picture and the localized Generic_Orario text as a fixed
    ''' caption; the caller supplies only duration, display flag and position.
    ''' </summary>
    Private Sub servizio_carico_time_pict(indice As Integer, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/Time.jpg")))
        End Select
        If centralle_si_no = 1 Then
            ' The resource string is read from stringhe at call time, so the caption follows the
            ' current UI culture when the slot is loaded.
            Label3.Text = Global.Resources.Master.Resources.stringhe.Generic_Orario
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        lab3_scorre(indice) = Global.Resources.Master.Resources.stringhe.Generic_Orario
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos
    End Sub

    ''' <summary>
    ''' Fills a slot as a video entry, using the generic video.jpg placeholder as the picture and
    ''' the caller's descrizione as the caption.
    ''' </summary>
    Private Sub servizio_carico_image_video(indice As Integer, directory As String, descrizione As String, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/video.jpg")))
        End Select
        If centralle_si_no = 1 Then
            Label3.Text = descrizione
            MaskedTextBox1.Text = durata
            ' For video slots, the number in MaskedTextBox1 is labelled "fps" rather than "sec.",
            ' matching the type code 1 stored below.
            Label2.Text = "fps"
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        lab3_scorre(indice) = descrizione
        maskdurata_scorre(indice) = durata
        ' Type 1 marks this slot's durata as a frame-rate figure in the shared arrays, while every
        ' other loader here stores 0.
        lab2_tipo_scorre(indice) = 1
        pos_scorre(indice) = pos
    End Sub

    ''' <summary>
    ''' Fills a slot as a results slide, using workout.png as the picture and the localized
    ''' Generic_Risultati text as a fixed caption.
    ''' </summary>
    Private Sub servizio_carico_results_pict(indice As Integer, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/workout.png")))
        End Select
        If centralle_si_no = 1 Then
            Label3.Text = Global.Resources.Master.Resources.stringhe.Generic_Risultati
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        lab3_scorre(indice) = Global.Resources.Master.Resources.stringhe.Generic_Risultati
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos

    End Sub

    ''' <summary>
    ''' Fills a slot as a winners slide, using winners.jpg as the picture and the caller's
    ''' descrizione as the caption; apart from the picture, it matches the squads loader.
    ''' </summary>
    Private Sub servizio_carico_winners_pict(indice As Integer, descrizione As String, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/winners.jpg")))
        End Select
        If centralle_si_no = 1 Then
            Label3.Text = descrizione
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If

        lab3_scorre(indice) = descrizione
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos
    End Sub


    ''' <summary>
    ''' Fills a slot as a shooter final slide, using shooterfinal.png as the picture and the
    ''' localized Generic_Finale text as a fixed caption.
    ''' </summary>
    Private Sub servizio_carico_shooterfinal_pict(indice As Integer, durata As Integer, centralle_si_no As Integer, pos As Integer)
        Select Case indice
            Case 1
                Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
            Case 2
                Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
            Case 3
                Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
            Case 4
                Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
            Case 5
                Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
            Case 6
                Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
            Case 7
                Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/shooterfinal.png")))
        End Select
        If centralle_si_no = 1 Then
            Label3.Text = Global.Resources.Master.Resources.stringhe.Generic_Finale
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) & "_" & pos
        End If
        ' As in every loader here, the four arrays are set last, after the picture load; a failed
        ' image load therefore leaves the slot's previous array values in place.
        lab3_scorre(indice) = Global.Resources.Master.Resources.stringhe.Generic_Finale
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos
    End Sub


End Class
