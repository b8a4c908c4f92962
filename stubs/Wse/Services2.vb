' Stand-in for Microsoft.Web.Services2 (WSE 2.0), which no package registry serves.
' It keeps the tokens and security elements the program hands to a proxy, and signs or
' encrypts nothing: the SOAP messages go out as SoapHttpClientProtocol writes them.

Namespace Global.Microsoft.Web.Services2

    Public Class WebServicesClientProtocol
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private mRequestSoapContext As New SoapContext

        Public ReadOnly Property RequestSoapContext() As SoapContext
            Get
                Return mRequestSoapContext
            End Get
        End Property
    End Class

    Public Class SoapContext
        Private mSecurity As New Security.Security

        Public ReadOnly Property Security() As Security.Security
            Get
                Return mSecurity
            End Get
        End Property
    End Class

End Namespace

Namespace Global.Microsoft.Web.Services2.Security

    Public Class Security
        Private mTokens As New List(Of Tokens.SecurityToken)
        ''' <summary>
        ''' Tokens and Elements are plain lists here, and Elements takes any object; WSE 2.0 exposes
        ''' typed collections (SecurityTokenCollection, SecurityElementCollection) instead.
        ''' </summary>
        Private mElements As New List(Of Object)

        Public ReadOnly Property Tokens() As List(Of Tokens.SecurityToken)
            Get
                Return mTokens
            End Get
        End Property

        Public ReadOnly Property Elements() As List(Of Object)
            Get
                Return mElements
            End Get
        End Property
    End Class

    Public Class MessageSignature
        Public ReadOnly SigningToken As Tokens.SecurityToken

        Public Sub New(ByVal token As Tokens.SecurityToken)
            SigningToken = token
        End Sub
    End Class

    Public Class EncryptedData
        Public ReadOnly EncryptingToken As Tokens.SecurityToken

        Public Sub New(ByVal token As Tokens.SecurityToken)
            EncryptingToken = token
        End Sub
    End Class

End Namespace

Namespace Global.Microsoft.Web.Services2.Security.Tokens

    Public MustInherit Class SecurityToken
        Private mId As String = "SecurityToken-" & System.Guid.NewGuid().ToString()

        Public ReadOnly Property Id() As String
            Get
                Return mId
            End Get
        End Property
    End Class

    Public Class UsernameToken
        Inherits SecurityToken

        Public ReadOnly Username As String
        Public ReadOnly Password As String

        Public Sub New(ByVal username As String, ByVal password As String)
            Me.Username = username
            Me.Password = password
        End Sub
    End Class

    Public Class DerivedKeyToken
        Inherits SecurityToken

        Public ReadOnly BaseToken As SecurityToken

        Public Sub New(ByVal baseToken As SecurityToken)
            Me.BaseToken = baseToken
        End Sub
    End Class

End Namespace
