''' <summary>
''' Reads four values from the application's appSettings section and passes them to a new client
''' license object, which GetClientLicense returns after calling Splash.ShowBar. A missing key is
''' read as an empty string, so the constructor never receives Nothing.
''' </summary>
Module Common

    Private ReadOnly Property Password() As String
        Get
            Dim result As String = Configuration.ConfigurationManager.AppSettings("Password")
            ' AppSettings returns Nothing for an absent key, and this line turns that into an
            ' empty string.
            If result Is Nothing Then Return String.Empty
            Return result
        End Get
    End Property

    Private ReadOnly Property KeysetName() As String
        Get
            Dim result As String = Configuration.ConfigurationManager.AppSettings("KeysetName")
            If result Is Nothing Then Return String.Empty
            Return result
        End Get
    End Property

    Private ReadOnly Property ValidationCode() As String
        Get
            Dim result As String = Configuration.ConfigurationManager.AppSettings("ValidationCode")
            If result Is Nothing Then Return String.Empty
            Return result
        End Get
    End Property

    Private ReadOnly Property FactorCode() As String
        Get
            Dim result As String = Configuration.ConfigurationManager.AppSettings("FactorCode")
            If result Is Nothing Then Return String.Empty
            Return result
        End Get
    End Property

    Public Function GetClientLicense() As LomaCons.InstallKey.ClientSide.ClientLicense
        ' This is called before the license object is built, so it runs before the constructor
        ' does.
        Splash.ShowBar("License Validation")
        ' The arguments are matched by position, and all four are strings, so swapping any two
        ' would still compile.
        Dim clientLicense As New LomaCons.InstallKey.ClientSide.ClientLicense(Password, KeysetName, ValidationCode, FactorCode)

        Return clientLicense
    End Function
End Module
