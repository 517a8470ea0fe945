' Wraps one AddressLocationInformation as a mailing address, creates it lazily on first read and
' exposes it by name through the Children registry. IsEmpty defers to the wrapped location's own
' IsEmpty.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MailingAddress
        Inherits InsObject
#Region " Variable Declaration "

        <DataMember(Name:="MailingAddressLocation", EmitDefaultValue:=False)>
        Private m_MailingAddressLocation As AddressLocationInformation
#End Region
#Region " Constructor "
        Public Sub New()
        End Sub
#End Region
#Region " Public Methods "
        Public Function IsEmpty() As Boolean

            ' A missing location and a location that reports itself empty both give True. A
            ' location created just by reading MailingAddressLocation leaves the address empty
            ' until something in it is set.
            If Not m_MailingAddressLocation Is Nothing AndAlso Not m_MailingAddressLocation.IsEmpty() Then
                Return False
            End If


            Return True
        End Function

#End Region
#Region " Public Properties"

        Public Property [MailingAddressLocation]() As AddressLocationInformation
            Get
                ' Creates the location on first read and calls ResetIsChanged on it, so the getter
                ' returns an instance instead of Nothing. The setter passes False to
                ' SetFieldValue, as the child-object setters in these classes do.
                If m_MailingAddressLocation Is Nothing Then
                    m_MailingAddressLocation = New AddressLocationInformation
                    m_MailingAddressLocation.ResetIsChanged()
                End If
                Return m_MailingAddressLocation
            End Get
            Set(ByVal Value As AddressLocationInformation)
                SetFieldValue(m_MailingAddressLocation, Value, "MailingAddressLocation", False)
            End Set
        End Property

#End Region
#Region " Derived "
#Region " Children "
        <NonSerialized()> Private m_Children As Children(Of MailingAddress)
        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                ' Built once per instance; its getter lambda goes through the lazy property, so a
                ' lookup by name creates the location if absent.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of MailingAddress)(MyBase.Children)
                    m_Children.Add("MailingAddressLocation", Function(x As MailingAddress) x.MailingAddressLocation, Sub(x As MailingAddress, y As AddressLocationInformation) x.MailingAddressLocation = y)
                End If

                Return m_Children
            End Get
        End Property
#End Region
#End Region
    End Class 'MailingAddress
End Namespace
