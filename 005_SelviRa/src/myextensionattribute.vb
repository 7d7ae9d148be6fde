Imports System
Imports System.Web.Services.Protocols

''' <summary>
''' SOAP extension set on every LiveRanking, LiveSessions and NotificationService operation. Nothing
''' in the clients or their callers changes those messages on the way, so the extension hands each
''' request and response stream on as it is.
''' </summary>
<AttributeUsage(AttributeTargets.Method)> _
Public Class myextensionattribute
    Inherits SoapExtensionAttribute

    Private priorityField As Integer

    Public Overrides ReadOnly Property ExtensionType() As Type
        Get
            Return GetType(myextension)
        End Get
    End Property

    Public Overrides Property Priority() As Integer
        Get
            Return Me.priorityField
        End Get
        Set(ByVal value As Integer)
            Me.priorityField = value
        End Set
    End Property
End Class

''' <summary>
''' The extension that myextensionattribute names: it keeps no state and leaves the streams
''' chained as they are.
''' </summary>
Public Class myextension
    Inherits SoapExtension

    Public Overloads Overrides Function GetInitializer(ByVal methodInfo As LogicalMethodInfo, ByVal attribute As SoapExtensionAttribute) As Object
        Return Nothing
    End Function

    Public Overloads Overrides Function GetInitializer(ByVal serviceType As Type) As Object
        Return Nothing
    End Function

    Public Overrides Sub Initialize(ByVal initializer As Object)
    End Sub

    Public Overrides Sub ProcessMessage(ByVal message As SoapMessage)
    End Sub
End Class
