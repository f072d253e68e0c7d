' Stands in for WSE 2.0 (Microsoft.Web.Services2): the XML signature of a SOAP message, built on
' the framework's SignedXml.
Imports System.Security.Cryptography.Xml

Namespace Security

    ''' <summary>
    ''' Signs the referenced parts of a document with the key of the signing token's certificate.
    ''' SignedInfo is canonicalized with exclusive C14N, so the signature still verifies once it is
    ''' moved into the message's header.
    ''' </summary>
    Public Class MessageSignature
        Inherits SignedXml

        Public Sub New(ByVal document As System.Xml.XmlDocument)
            MyBase.New(document)
            SignedInfo.CanonicalizationMethod = XmlDsigExcC14NTransformUrl
        End Sub

        Public WriteOnly Property SigningToken() As Tokens.X509SecurityToken
            Set(ByVal value As Tokens.X509SecurityToken)
                SigningKey = value.Certificate.Key
            End Set
        End Property

        Public Overloads Function GetXml(ByVal document As System.Xml.XmlDocument) As System.Xml.XmlElement
            Return CType(document.ImportNode(GetXml(), True), System.Xml.XmlElement)
        End Function
    End Class

    Public Class SignatureReference
        Inherits Reference
    End Class

End Namespace

Namespace Security.Xml

    Public Class XmlDsigExcC14NTransform
        Inherits System.Security.Cryptography.Xml.XmlDsigExcC14NTransform

        Public Sub New(ByVal includeComments As Boolean)
            MyBase.New(includeComments)
        End Sub
    End Class

End Namespace

Namespace Security.Tokens

    Public Class X509SecurityToken

        Public ReadOnly Certificate As X509.X509Certificate

        Public Sub New(ByVal certificate As X509.X509Certificate)
            Me.Certificate = certificate
        End Sub
    End Class

End Namespace
