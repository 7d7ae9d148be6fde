' Gives the ranges form two behaviours: marking one of twelve reference fields, and opening
' context help. evidenza_campo_rif first paints the text box and Label9 of all twelve C_Schema25x
' controls white, then paints only the chosen one yellow, so at most one field is marked at a
' time. The Button4 handler picks the Italian or English compiled help file in the Help folder
' under the application base directory, according to vg_lingua, and opens a fixed topic in it.
Imports System

Partial Public Class F_G_Gare_ranges
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes a 1-based index: 1 maps to C_Schema251 and 12 to C_Schema2512. Any other value, such
    ''' as 0 or 13, matches no Case and leaves every field white, which clears the highlight.
    ''' </summary>
    Public Sub evidenza_campo_rif(ByVal indice As Integer)
        ' Every field is reset before one is coloured, which is what removes the previous
        ' highlight. Without this, calling with 3 and then with 5 would leave both fields yellow.
        Me.C_Schema251.TextBox1.BackColor = Color.White
        Me.C_Schema252.TextBox1.BackColor = Color.White
        Me.C_Schema253.TextBox1.BackColor = Color.White
        Me.C_Schema254.TextBox1.BackColor = Color.White
        Me.C_Schema255.TextBox1.BackColor = Color.White
        Me.C_Schema256.TextBox1.BackColor = Color.White
        Me.C_Schema257.TextBox1.BackColor = Color.White
        Me.C_Schema258.TextBox1.BackColor = Color.White
        Me.C_Schema259.TextBox1.BackColor = Color.White
        Me.C_Schema2510.TextBox1.BackColor = Color.White
        Me.C_Schema2511.TextBox1.BackColor = Color.White
        Me.C_Schema2512.TextBox1.BackColor = Color.White

        Me.C_Schema251.Label9.BackColor = Color.White
        Me.C_Schema252.Label9.BackColor = Color.White
        Me.C_Schema253.Label9.BackColor = Color.White
        Me.C_Schema254.Label9.BackColor = Color.White
        Me.C_Schema255.Label9.BackColor = Color.White
        Me.C_Schema256.Label9.BackColor = Color.White
        Me.C_Schema257.Label9.BackColor = Color.White
        Me.C_Schema258.Label9.BackColor = Color.White
        Me.C_Schema259.Label9.BackColor = Color.White
        Me.C_Schema2510.Label9.BackColor = Color.White
        Me.C_Schema2511.Label9.BackColor = Color.White
        Me.C_Schema2512.Label9.BackColor = Color.White

        Select Case indice
            Case 1
                Me.C_Schema251.TextBox1.BackColor = Color.Yellow
                ' The label is coloured together with its text box, so the pair reads as one
                ' marked field.
                Me.C_Schema251.Label9.BackColor = Color.Yellow
            Case 2
                Me.C_Schema252.TextBox1.BackColor = Color.Yellow
                Me.C_Schema252.Label9.BackColor = Color.Yellow
            Case 3
                Me.C_Schema253.TextBox1.BackColor = Color.Yellow
                Me.C_Schema253.Label9.BackColor = Color.Yellow
            Case 4
                Me.C_Schema254.TextBox1.BackColor = Color.Yellow
                Me.C_Schema254.Label9.BackColor = Color.Yellow
            Case 5
                Me.C_Schema255.TextBox1.BackColor = Color.Yellow
                Me.C_Schema255.Label9.BackColor = Color.Yellow
            Case 6
                Me.C_Schema256.TextBox1.BackColor = Color.Yellow
                Me.C_Schema256.Label9.BackColor = Color.Yellow
            Case 7
                Me.C_Schema257.TextBox1.BackColor = Color.Yellow
                Me.C_Schema257.Label9.BackColor = Color.Yellow
            Case 8
                Me.C_Schema258.TextBox1.BackColor = Color.Yellow
                Me.C_Schema258.Label9.BackColor = Color.Yellow
            Case 9
                Me.C_Schema259.TextBox1.BackColor = Color.Yellow
                Me.C_Schema259.Label9.BackColor = Color.Yellow
            Case 10
                Me.C_Schema2510.TextBox1.BackColor = Color.Yellow
                Me.C_Schema2510.Label9.BackColor = Color.Yellow
            Case 11
                Me.C_Schema2511.TextBox1.BackColor = Color.Yellow
                Me.C_Schema2511.Label9.BackColor = Color.Yellow
            Case 12
                Me.C_Schema2512.TextBox1.BackColor = Color.Yellow
                Me.C_Schema2512.Label9.BackColor = Color.Yellow
        End Select

    End Sub

    ''' <summary>
    ''' Opens the help topic for this form. A vg_lingua of 1 selects Italian, and any other value
    ''' selects English.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        'parte dell'help
        If vg_lingua = 1 Then
            ' If the help file is absent, the click does nothing and shows no message.
            If IO.File.Exists(IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"))) Then
                ' CStr turns the enum topic value into its numeric text, which is passed as the
                ' topic id.
                Dim indice As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SCELTA_CAMPI)
                Help.ShowHelp(Me, IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")), HelpNavigator.TopicId, indice)
            End If
        Else
            If IO.File.Exists(IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"))) Then
                ' The English file is opened at a topic from its own enum, whose name differs from
                ' the Italian topic.
                Dim indice As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___RANGES)
                Help.ShowHelp(Me, IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")), HelpNavigator.TopicId, indice)
            End If
        End If

    End Sub
End Class
