' Collects an installation key typed by the user and checks it in two stages: first locally
' through the license object, then against the server. Each result is shown in five languages. The
' license object is created when the form loads and kept in a field, so the click handler depends
' on Load having run first. An empty or locally rejected key leaves the form open for another try.
' Any server answer sets DialogResult to OK or Abort, so the caller can decide whether to
' continue.
Imports LomaCons.InstallKey.ClientSide
Imports LomaCons.InstallKey.Common


Public Class Secure_Key
    ''' <summary>
    ''' License object shared by both handlers; it is Nothing until frmInstallKey_Load assigns it
    ''' from GetClientLicense.
    ''' </summary>
    Dim c1 As ClientLicense

    ''' <summary>
    ''' Validates the key in txtSerialNumber and always passes the trimmed text, so leading or
    ''' trailing spaces never reach either check.
    ''' </summary>
    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        Dim tempInstallKey As String = txtSerialNumber.Text
        Dim MessaggioError As String
        Dim MessaggioOK As String
        Dim TitoloError As String

        ' The error and success texts each repeat one message in several languages, separated by
        ' blank lines; the error text here is used only by the local check.
        MessaggioError = "La licenza non è valida. Inserisci una licenza valida." + vbCrLf + vbCrLf + "La clé d'installation n'est pas valide. Veuillez confirmer que vous avez entré correctement." + vbCrLf + vbCrLf + "La clave de instalación no es válido. Por favor, confirma que ha introducido correctamente." + vbCrLf + vbCrLf + "The Installation Key is not valid.  Please confirm that you entered it correctly." + vbCrLf + vbCrLf + "A chave de instalação não é válido. Por favor, confirme que você digitou corretamente."
        MessaggioOK = "La licenza è valida. La sua istallazione è corretta." + vbCrLf + vbCrLf + "La clé d'installation est valide, et votre installation a été autorisée." + vbCrLf + vbCrLf + "La clave de instalación es válido, y su instalación ha sido autorizada." + vbCrLf + vbCrLf + "The installation key is valid, and your installation has been licensed." + vbCrLf + vbCrLf + " chave de instalação é válida, e sua instalação foi licenciada."

        TitoloError = "Data Entry Error"

        ' Whitespace-only input counts as empty because the length is taken after trimming, and
        ' the handler then exits without touching the license object.
        If tempInstallKey.Trim.Length = 0 Then
            MessageBox.Show("È richiesta la licenza di installazione. Inserisci una licenza di installazione valida." + vbCrLf + vbCrLf + "La clé d'installation est nécessaire. S'il vous plaît entrer une clé d'installation valide." + vbCrLf + vbCrLf + "Se requiere la clave de instalación. Por favor, introduzca una clave de instalación válido." + vbCrLf + vbCrLf + "The Installation Key is required.  Please enter a valid installation key." + vbCrLf + vbCrLf + "A chave de instalação é necessária. Por favor insira uma chave de instalação válido.", TitoloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Let's do a simple client check to confirm the password is valid
        If c1.DoesInstallKeyMatchKeyset(tempInstallKey.Trim) = False Then
            MessageBox.Show(MessaggioError, TitoloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returning here skips the server call and leaves DialogResult unset, so the form
            ' stays open and the user can correct the key.
            Exit Sub
        End If

        ' Now for something simple, let's validate against the server
        Select Case c1.ValidateAgainstServer(tempInstallKey.Trim)
            ' Only ValidationSuccess yields DialogResult OK; every other status, including ones
            ' not listed below, ends with Abort.
            Case LomaCons.InstallKey.Common.EnumValidationStatus.ValidationSuccess
                MessageBox.Show(MessaggioOK, "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' When the form is shown with ShowDialog, assigning DialogResult closes it and
                ' hands this value back to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case LomaCons.InstallKey.Common.EnumValidationStatus.RejectedInvalidUsage
                MessageBox.Show("Il Programma verrà chiuso.  Non si dispone di una autorizzazione valida." + vbCrLf + vbCrLf + "Le programme sera fermé. Vous n'avez pas une autorisation valide" + vbCrLf + vbCrLf + "El programa se cerrará. Usted no tiene una autorización válida" + vbCrLf + vbCrLf + "The programm will be terminated. Please provide a valid serial number and try again" + vbCrLf + vbCrLf + "O programa será fechado. Você não tem uma autorização válida", "Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Case LomaCons.InstallKey.Common.EnumValidationStatus.RejectedInvalidKey
                MessageBox.Show("La licenza non è valida.  Inserire una licenza valida." + vbCrLf + vbCrLf + "La clé d'installation n'est pas valide. Veuillez confirmer que vous avez entré correctement." + vbCrLf + vbCrLf + "La clave de instalación no es válido. Por favor, confirma que ha introducido correctamente." + vbCrLf + vbCrLf + "The installation key is not valid.  Please confirm that you entered it correctly." + vbCrLf + vbCrLf + "La clave de instalación no es válido. Por favor, confirma que ha introducido correctamente.", "Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Case LomaCons.InstallKey.Common.EnumValidationStatus.RejectedKeyRevoked
                MessageBox.Show("Il Programma verrà chiuso.  La licenza è stata revocata." + vbCrLf + vbCrLf + "Le programme sera fermé. La licence a été révoquée" + vbCrLf + vbCrLf + "El programa se cerrará. La licencia ha sido revocada" + vbCrLf + vbCrLf + "The programm will be terminated. The license has been revoked" + vbCrLf + vbCrLf + "O programa será fechado. A licença foi revogada", "Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Case LomaCons.InstallKey.Common.EnumValidationStatus.AtThreshold
                MessageBox.Show("Il Programma verrà chiuso.  La licenza è stato utilizzata più volte di quanto consentito." + vbCrLf + vbCrLf + "Le programme sera fermé. La clé d'installation a été utilisée plusieurs fois supérieur à celui autorisé." + vbCrLf + vbCrLf + "El programa se cerrará. La clave de instalación se ha utilizado más veces de las permitidas" + vbCrLf + vbCrLf + "The programm will be terminated. The installation key has been used more times than allowed" + vbCrLf + vbCrLf + "O programa será fechado. A chave de instalação tem sido usado mais vezes do que o permitido", "Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            ' Handles any status not matched above with a generic failure message.
            Case Else
                MessageBox.Show("La validazione della Licenza non è riuscita." + vbCrLf + vbCrLf + "La validation de la clé a échoué." + vbCrLf + vbCrLf + "La validación de la clave ha fallado." + vbCrLf + vbCrLf + "The key validation failed." + vbCrLf + vbCrLf + "A validação da chave falhou.", "Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Select
    End Sub

    ''' <summary>
    ''' Sets the form icon and creates the license object before the user can press Continue.
    ''' </summary>
    Private Sub frmInstallKey_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        c1 = GetClientLicense()
    End Sub

End Class
