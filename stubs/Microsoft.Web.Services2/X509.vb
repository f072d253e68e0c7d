' Stands in for WSE 2.0 (Microsoft.Web.Services2): the X.509 certificate store, built on the
' framework's X509Store.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Namespace Security.X509

    ''' <summary>
    ''' A certificate store of the current user, opened read-only.
    ''' </summary>
    Public Class X509CertificateStore

        Private ReadOnly store As X509Store

        Private Sub New(ByVal storeName As String)
            store = New X509Store(storeName, StoreLocation.CurrentUser)
        End Sub

        Public Shared Function CurrentUserStore(ByVal storeName As String) As X509CertificateStore
            Return New X509CertificateStore(storeName)
        End Function

        Public Sub OpenRead()
            store.Open(OpenFlags.ReadOnly)
        End Sub

        Public ReadOnly Property Certificates() As X509CertificateCollection
            Get
                Dim certificados As New X509CertificateCollection
                For Each certificado As X509Certificate2 In store.Certificates
                    certificados.Add(New X509Certificate(certificado))
                Next
                Return certificados
            End Get
        End Property
    End Class

    Public Class X509CertificateCollection
        Inherits System.Collections.ObjectModel.Collection(Of X509Certificate)
    End Class

    ''' <summary>
    ''' A certificate of the store. Key is the RSA private key that goes with it.
    ''' </summary>
    Public Class X509Certificate
        Inherits System.Security.Cryptography.X509Certificates.X509Certificate

        Private ReadOnly certificado As X509Certificate2

        Public Sub New(ByVal certificado As X509Certificate2)
            MyBase.New(certificado)
            Me.certificado = certificado
        End Sub

        Public ReadOnly Property Key() As RSA
            Get
                Return CType(certificado.PrivateKey, RSA)
            End Get
        End Property
    End Class

End Namespace
