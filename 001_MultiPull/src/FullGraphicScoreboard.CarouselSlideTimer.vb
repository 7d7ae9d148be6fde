' Animates a seven-slot sliding strip of picture boxes, one frame per Timer11 tick: every box
' moves one slot right when verso_scorrimento is 0 and one slot left otherwise. identity_image(1)
' to identity_image(7) say which of PictureBox1 to PictureBox7 sits in each slot from left to
' right, and slot 4 is the large centre frame that its neighbours grow into or shrink out of.
' step_scorrimento counts frames, and each frame shifts the boxes by one twentieth of the
' 116-pixel slot pitch. Once the counter passes 20, the timer disables itself and Label2, Label3,
' Label4 and MaskedTextBox1 are filled from the per-box arrays of the box that reached the centre.
' At step 11, if dt_immagini has more than seven rows, the box wrapping round from one end gets
' the picture three rows before or after image_rif through servizio_carico_immagine. The handler
' only reads identity_image and image_rif, so whatever starts the next slide must set them and
' step_scorrimento first.
Imports System.Windows.Forms

Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.IO.Ports


Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per animation frame. The slide always takes the frames up to step 20, so its speed
    ''' depends only on how often Timer11 ticks. Every Point and Size below gets Double arithmetic
    ''' narrowed to Integer, which rounds to the nearest pixel with halves going to even.
    ''' </summary>
    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick


        ' A value of 0 slides the strip right. Any other value, not only 1, falls into Case Else
        ' and slides it left.
        Select Case verso_scorrimento

            ' In a rightward slide each small box travels 5.8 × 20 = 116 px, the distance between
            ' the small-slot origins -56, 60, 176 and 478, 594, 710. The centre frame spans 292 to
            ' 472, and the gaps are 6 px.
            Case Is = 0
                ' The box in slot 1 moves from the slot-1 origin (-56) to the slot-2 origin (60)
                ' while staying 110 × 55 at y = 85.
                Select Case identity_image(1) ' caso di ingresso all'apertura dall'alto
                    Case Is = 1
                        ' Example: at step 1 the x is -56 + 5.8 = -50.2, drawn at -50. At step 10
                        ' it is 2. At step 20 it is 60.
                        PictureBox1.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        ' The reload is tied to step 11, so it runs once per slide. It sits under
                        ' the slot-1 case but loads into the box in slot 7. By step 11 that box
                        ' has wrapped to the left edge at about -108 and will end as the new slot
                        ' 1. With seven rows or fewer nothing is reloaded.
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            ' Wraps image_rif - 3 back into 1..Count. With image_rif = 2 and 10
                            ' rows, 2 - 3 = -1 becomes 9. One addition is enough whenever
                            ' image_rif is at least 1, because Count exceeds 7 here.
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            ' Passes one less than appo_img, so the 1-based 9 from the example
                            ' becomes row index 8. The third argument is 0 in every call in this
                            ' handler.
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If

                    ' Cases 2 to 7 repeat the case-1 code exactly, changing only which PictureBox
                    ' moves. Any change to the path or to the step-11 reload must be copied into
                    ' all seven.
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If
                    Case Is = 7
                        ' This is the last case. An identity_image(1) value outside 1..7 matches
                        ' nothing, so no box moves from slot 1 and the step-11 reload is skipped
                        ' for this slide.
                        PictureBox7.Location = New System.Drawing.Point(-56 + 5.8 * step_scorrimento, 85) '-56
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif - 3
                            If appo_img < 1 Then appo_img = appo_img + dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(7), appo_img - 1, 0)
                        End If
                End Select
                ' The slot-2 box slides to the slot-3 origin. It keeps its 110 × 55 size because
                ' both slots are small.
                Select Case identity_image(2) ' caso maschera in apertura
                    Case Is = 1
                        ' At step 20: 60 + 116 = 176, the slot-3 origin. At step 10 it is 118.
                        PictureBox1.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(60 + 5.8 * step_scorrimento, 85)
                End Select
                ' The slot-3 box grows into the centre frame. x goes 176 → 292, y goes 85 → 50,
                ' and the size goes 110 × 55 → 180 × 90. Width grows 3.5 and height 1.75 per step,
                ' keeping the 2:1 shape. Because y rises by the same 1.75 the height grows, the
                ' bottom edge stays at 140, level with the centre frame.
                Select Case identity_image(3) ' caso maschera in entrata
                    Case Is = 1
                        ' At step 10: x = 234 and y = 67.5, drawn at 68.
                        PictureBox1.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        ' At step 10 the size is 145 × 72.5, drawn as 145 × 72. At step 20 it is
                        ' 110 + 70 = 180 by 55 + 35 = 90, exactly the centre size.
                        PictureBox1.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox2.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox3.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox4.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)

                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox5.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox6.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)

                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(176 + 5.8 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox7.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)

                End Select
                ' The centre box shrinks out into slot 5. Its x moves 9.3 per step (186 px in 20
                ' steps) instead of 5.8, because it must clear the 180-px centre width rather than
                ' a 110-px slot. y goes 50 → 85 and the size goes 180 × 90 → 110 × 55, so the
                ' bottom edge again stays at 140.
                Select Case identity_image(4) ' caso maschera in uscita
                    Case Is = 1
                        ' At step 10: x = 292 + 93 = 385 and y = 67.5, drawn at 68. At step 20: x
                        ' = 478, the slot-5 origin, and y = 85.
                        PictureBox1.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        ' The size goes through 145 × 72 at step 10 and ends at 110 × 55 at step
                        ' 20. The growing box in slot 3 passes through the same size on the same
                        ' frame.
                        PictureBox1.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox2.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox3.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox4.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox5.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox6.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(292 + 9.3 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox7.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                End Select
                ' The slot-5 box moves to the slot-6 origin, 478 → 594, at constant size.
                Select Case identity_image(5) ' caso maschera di rimpiazzo
                    Case Is = 1
                        ' At step 10: 478 + 58 = 536.
                        PictureBox1.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(478 + 5.8 * step_scorrimento, 85)
                End Select
                ' The slot-6 box moves to the slot-7 origin, 594 → 710.
                Select Case identity_image(6) ' caso maschera nuovo entrante nella posizione iniziale 
                    Case Is = 1
                        ' At step 20: 594 + 116 = 710.
                        PictureBox1.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(594 + 5.8 * step_scorrimento, 85)
                End Select
                ' The slot-7 box leaves past the right edge and comes back in from the left,
                ' ending on the slot-1 origin.
                Select Case identity_image(7) ' caso maschera finale da eliminare
                    Case Is = 1
                        ' 710 + 5.8 × step stays below 764 through step 9 (762.2). From step 10
                        ' (768) the box is placed on the left side instead of drifting further
                        ' right.
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox1.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            ' -119.8 + 5.8 × (step - 9) gives -114 at step 10, about -108 at step
                            ' 11 (when the reload fires) and -56 at step 20, the slot-1 origin.
                            PictureBox1.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If


                    ' The wrap test depends only on step_scorrimento, so in cases 2 to 7 the box
                    ' switches sides on the same tick whichever PictureBox it is.
                    Case Is = 2
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox2.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox2.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 3
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox3.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox3.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 4
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox4.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox4.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 5
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox5.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox5.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 6
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox6.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox6.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 7
                        If 710 + 5.8 * step_scorrimento < 764 Then
                            PictureBox7.Location = New System.Drawing.Point(710 + 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox7.Location = New System.Drawing.Point(-119.8 + 5.8 * (step_scorrimento - 9), 85)
                        End If
                End Select

                ' The counter advances after this frame has been positioned. The test below is
                ' therefore true on the tick that drew step 20, the frame where every box sits
                ' exactly on its destination slot.
                step_scorrimento = step_scorrimento + 1
                If step_scorrimento > 20 Then

                    ' Stopping here ends the slide. step_scorrimento stays above 20, and
                    ' identity_image still describes the slots as they were before the move.
                    Timer11.Enabled = False

                    ' After a rightward slide the box that began in slot 3 is now the large centre
                    ' frame, so its number is kept in rif_identity_mask.
                    rif_identity_mask = identity_image(3) ' mascherina entrante

                    ' The centre box's number chooses the index into lab3_scorre, pos_scorre,
                    ' maskdurata_scorre and lab2_tipo_scorre. A value outside 1..7 leaves every
                    ' label and MaskedTextBox1 as they were.
                    Select Case identity_image(3) ' inserimento data nei MaskedTextBox ad animazione completata
                        Case Is = 1
                            Label3.Text = lab3_scorre(1)
                            ' Mid keeps at most the first 15 characters of appo2, or all of it
                            ' when shorter, then adds an underscore and the box's pos_scorre
                            ' entry. For example, a 20-character appo2 with pos_scorre(1) = 4
                            ' gives its first 15 characters followed by _4.
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(1)
                            MaskedTextBox1.Text = maskdurata_scorre(1)
                            ' Only 0 (seconds) and 1 (fps) are handled. Any other value leaves
                            ' Label2 with the unit shown for the previous box.
                            Select Case lab2_tipo_scorre(1) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        ' Cases 2 to 7 repeat the same four updates with their own array index. A
                        ' new per-box field must be added to all seven.
                        Case Is = 2
                            Label3.Text = lab3_scorre(2)
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(2)
                            MaskedTextBox1.Text = maskdurata_scorre(2)
                            Select Case lab2_tipo_scorre(2) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 3
                            Label3.Text = lab3_scorre(3)
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(3)
                            MaskedTextBox1.Text = maskdurata_scorre(3)

                            Select Case lab2_tipo_scorre(3) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 4
                            Label3.Text = lab3_scorre(4)
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(4)
                            MaskedTextBox1.Text = maskdurata_scorre(4)

                            Select Case lab2_tipo_scorre(4) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 5
                            Label3.Text = lab3_scorre(5)
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(5)
                            MaskedTextBox1.Text = maskdurata_scorre(5)

                            Select Case lab2_tipo_scorre(5) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 6
                            Label3.Text = lab3_scorre(6)
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(6)
                            MaskedTextBox1.Text = maskdurata_scorre(6)
                            Select Case lab2_tipo_scorre(6) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        ' This is the last case. With no Case Else, an out-of-range centre number
                        ' still disables the timer and sets rif_identity_mask, but changes no
                        ' label.
                        Case Is = 7
                            Label3.Text = lab3_scorre(7)
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(7)
                            MaskedTextBox1.Text = maskdurata_scorre(7)

                            Select Case lab2_tipo_scorre(7) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                    End Select
                End If

            ' A leftward slide mirrors the rightward one. Each box moves one slot left. Now the
            ' centre box shrinks into slot 3 and the slot-5 box grows into the centre.
            Case Else
                ' The slot-1 box leaves past the left edge and re-enters from the right, ending on
                ' the slot-7 origin.
                Select Case identity_image(1) ' caso di ingresso all'apertura dall'alto
                    Case Is = 1
                        ' Through step 9 the box keeps drifting left, to -108.2. From step 10 it
                        ' is placed at 773.8 - 5.8 = 768 on the right and walks in to 710 at step
                        ' 20.
                        If step_scorrimento < 10 Then
                            PictureBox1.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            ' At step 11 it is at 773.8 - 11.6 = 762.2, the moment the slot-7 case
                            ' below reloads its picture.
                            PictureBox1.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If

                    Case Is = 2
                        If step_scorrimento < 10 Then
                            PictureBox2.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox2.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 3
                        If step_scorrimento < 10 Then
                            PictureBox3.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox3.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 4
                        If step_scorrimento < 10 Then
                            PictureBox4.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox4.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 5
                        If step_scorrimento < 10 Then
                            PictureBox5.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox5.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 6
                        If step_scorrimento < 10 Then
                            PictureBox6.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox6.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If
                    Case Is = 7
                        If step_scorrimento < 10 Then
                            PictureBox7.Location = New System.Drawing.Point(-56 - 5.8 * step_scorrimento, 85)
                        Else
                            PictureBox7.Location = New System.Drawing.Point(773.8 - 5.8 * (step_scorrimento - 9), 85)
                        End If

                End Select
                ' The slot-2 box moves to the slot-1 origin, 60 → -56, at constant size.
                Select Case identity_image(2) ' caso maschera in apertura
                    Case Is = 1
                        ' At step 10: 60 - 58 = 2.
                        PictureBox1.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(60 - 5.8 * step_scorrimento, 85)
                End Select
                ' The slot-3 box moves to the slot-2 origin, 176 → 60. Unlike the rightward slide
                ' it is not resized, because it only passes between small slots.
                Select Case identity_image(3) ' caso maschera in entrata
                    Case Is = 1
                        PictureBox1.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(176 - 5.8 * step_scorrimento, 85)
                End Select
                ' The centre box shrinks into slot 3. Its left edge only needs to travel 116 px
                ' (292 → 176) at 5.8 per step, since the shrinking pulls the right edge in by the
                ' remaining 70 px. y goes 50 → 85, keeping the bottom edge at 140.
                Select Case identity_image(4) ' caso maschera in uscita
                    Case Is = 1
                        ' At step 10: x = 234 and y = 67.5, drawn at 68. This is the same frame
                        ' the growing slot-3 box passes through in a rightward slide.
                        PictureBox1.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        ' The size goes 180 × 90 → 110 × 55, through 145 × 72 at step 10.
                        PictureBox1.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)

                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox2.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)

                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox3.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)

                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox4.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox5.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox6.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(292 - 5.8 * step_scorrimento, 50 + 1.75 * step_scorrimento)
                        PictureBox7.Size = New System.Drawing.Size(180 - 3.5 * step_scorrimento, 90 - 1.75 * step_scorrimento)
                End Select
                ' The slot-5 box grows into the centre. x moves 9.3 per step (478 → 292, 186 px),
                ' y goes 85 → 50, and the size goes 110 × 55 → 180 × 90 with the bottom edge held
                ' at 140.
                Select Case identity_image(5) ' caso maschera di rimpiazzo
                    Case Is = 1
                        ' At step 10: x = 478 - 93 = 385 and y = 67.5, drawn at 68. At step 20: x
                        ' = 292 and y = 50.
                        PictureBox1.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox1.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox2.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox3.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox4.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox5.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox6.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(478 - 9.3 * step_scorrimento, 85 - 1.75 * step_scorrimento)
                        PictureBox7.Size = New System.Drawing.Size(110 + 3.5 * step_scorrimento, 55 + 1.75 * step_scorrimento)
                End Select
                ' The slot-6 box moves to the slot-5 origin, 594 → 478.
                Select Case identity_image(6) ' caso maschera nuovo entrante nella posizione iniziale 
                    Case Is = 1
                        ' At step 20: 594 - 116 = 478.
                        PictureBox1.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                    Case Is = 7
                        PictureBox7.Location = New System.Drawing.Point(594 - 5.8 * step_scorrimento, 85)
                End Select
                ' The slot-7 box moves to the slot-6 origin, 594. Its case also holds the reload
                ' for the box wrapping in from the left.
                Select Case identity_image(7) ' caso maschera finale da eliminare
                    Case Is = 1
                        ' At step 10: 710 - 58 = 652.
                        PictureBox1.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)

                        ' This reload is the mirror of the rightward one and also fires once, at
                        ' step 11. It sits under the slot-7 case but loads into the slot-1 box,
                        ' which by then has jumped to the right edge and will end as the new slot
                        ' 7.
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            ' Wraps image_rif + 3 back into 1..Count. With image_rif = 9 and 10
                            ' rows, 12 becomes 2, and row index 1 is passed. One subtraction is
                            ' enough while image_rif is no greater than Count.
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                    ' Cases 2 to 7 repeat the case-1 movement and reload for their own PictureBox,
                    ' so edits must be made in all seven.
                    Case Is = 2
                        PictureBox2.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                    Case Is = 3
                        PictureBox3.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                    Case Is = 4
                        PictureBox4.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                    Case Is = 5
                        PictureBox5.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                    Case Is = 6
                        PictureBox6.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                    Case Is = 7
                        ' This is the last case. An identity_image(7) value outside 1..7 moves no
                        ' box and skips the reload for this slide.
                        PictureBox7.Location = New System.Drawing.Point(710 - 5.8 * step_scorrimento, 85)
                        If dt_immagini.Rows.Count > 7 And step_scorrimento = 11 Then
                            Dim appo_img As Integer
                            appo_img = image_rif + 3
                            If appo_img > dt_immagini.Rows.Count Then appo_img = appo_img - dt_immagini.Rows.Count
                            Call servizio_carico_immagine(identity_image(1), appo_img - 1, 0)
                        End If
                End Select

                ' As in the rightward branch, the counter advances after positioning. The stop
                ' test fires on the tick that drew step 20.
                step_scorrimento = step_scorrimento + 1
                If step_scorrimento > 20 Then

                    ' The timer stops with step_scorrimento above 20 and identity_image unchanged,
                    ' exactly as at the end of a rightward slide.
                    Timer11.Enabled = False

                    ' After a leftward slide the box that began in slot 5 is now the centre frame,
                    ' so its number is recorded here instead of slot 3's.
                    rif_identity_mask = identity_image(5) ' mascherina entrante

                    ' The same per-box lookup as the rightward branch fills the display. A value
                    ' outside 1..7 leaves it untouched.
                    Select Case identity_image(5) ' inserimento data nei MaskedTextBox ad animazione completata
                        Case Is = 1
                            Label3.Text = lab3_scorre(1)

                            ' Label4 again takes at most 15 leading characters of appo2, then an
                            ' underscore and the box's pos_scorre entry.
                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(1)

                            MaskedTextBox1.Text = maskdurata_scorre(1)
                            ' Only 0 and 1 change Label2. Other values keep the unit from the
                            ' previous centre box.
                            Select Case lab2_tipo_scorre(1) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select


                        ' Cases 2 to 7 follow the same pattern with their own index. A change to
                        ' any of these fields must be made in both direction branches and in every
                        ' case.
                        Case Is = 2
                            Label3.Text = lab3_scorre(2)

                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(2)

                            MaskedTextBox1.Text = maskdurata_scorre(2)

                            Select Case lab2_tipo_scorre(2) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 3
                            Label3.Text = lab3_scorre(3)

                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(3)

                            MaskedTextBox1.Text = maskdurata_scorre(3)

                            Select Case lab2_tipo_scorre(3) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 4
                            Label3.Text = lab3_scorre(4)

                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(4)

                            MaskedTextBox1.Text = maskdurata_scorre(4)

                            Select Case lab2_tipo_scorre(4) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 5
                            Label3.Text = lab3_scorre(5)

                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(5)

                            MaskedTextBox1.Text = maskdurata_scorre(5)

                            Select Case lab2_tipo_scorre(5) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        Case Is = 6
                            Label3.Text = lab3_scorre(6)

                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(6)

                            MaskedTextBox1.Text = maskdurata_scorre(6)

                            Select Case lab2_tipo_scorre(6) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select

                        ' This is the last case of the leftward display update. Like the rightward
                        ' one it has no Case Else, so the timer is already off even when no label
                        ' changes.
                        Case Is = 7
                            Label3.Text = lab3_scorre(7)

                            Label4.Text = Mid(appo2, 1, 15) & "_" & pos_scorre(7)

                            MaskedTextBox1.Text = maskdurata_scorre(7)

                            Select Case lab2_tipo_scorre(7) ' fps o sec.
                                Case Is = 0 ' tipo secondi
                                    Label2.Text = "sec."
                                Case Is = 1 ' tipo fps
                                    Label2.Text = "fps"
                            End Select
                    End Select

                End If

        End Select

    End Sub

End Class
