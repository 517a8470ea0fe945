' Sends one claim Office to SaveClaimOffice, together with a save-attempt enum and a name/address
' source enum. The constructor gives ClaimOffice a new, empty Office so code building a request
' can fill it in place. Enum members equal to zero are omitted, like every other default here.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimOffice
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
        Public Sub New()
            ' Does not run when the data-contract serializer creates the object, so a received
            ' request without a ClaimOffice member has ClaimOffice = Nothing.
            m_ClaimOffice = New Objects.Claims.Office
        End Sub
#End Region

#Region "Properties"
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> Dim m_SaveAttempt As Enums.Claims.SaveAttempt
        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        <DataMember(Name:="ClaimOffice", EmitDefaultValue:=False)> Dim m_ClaimOffice As Objects.Claims.Office
        Public Property ClaimOffice() As Objects.Claims.Office
            Get
                Return (m_ClaimOffice)
            End Get
            Set(ByVal Value As Objects.Claims.Office)
                m_ClaimOffice = Value
            End Set
        End Property

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Dim m_NameAddressSourceId As Enums.NameAddressSource
        Public Property NameAddressSourceId() As Enums.NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Enums.NameAddressSource)
                m_NameAddressSourceId = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
