' Declares the message pair whose request carries one Agency value and whose response returns an
' InsCollection of AgencyEftListItem in EFTAccount. Request and Response are the message contracts
' that carry these data classes. Only the private DataMember fields are serialized.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadEFTAccount

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Properties
        '============================================================================
        <DataMember(Name:="Agency", EmitDefaultValue:=False)> Private m_Agency As Int64

#Region "Auto Property"

        ''' <summary>
        ''' The field is declared Int64 and the property Long; these are the same type, so no
        ''' conversion happens. A value of 0 is omitted from the message because EmitDefaultValue is
        ''' False.
        ''' </summary>
        Public Property Agency() As Long
            Get
                Return m_Agency
            End Get
            Set(ByVal value As Long)
                m_Agency = value
            End Set
        End Property

#End Region

        '============================================================================
        ' Constructors
        '============================================================================
        Public Sub New()
            MyBase.New()

        End Sub

    End Class

    <DataContract()> _
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyEftListItem))> Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="EFTAccount", EmitDefaultValue:=False)> Private m_EFTAccount As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyEftListItem)

        '############################################################################
        ' Properties
        '############################################################################

#Region "Auto-implemented Property"

        ''' <summary>
        ''' Nothing assigns m_EFTAccount at construction, so this is Nothing until set. A Nothing
        ''' collection is left out of the message, but an empty one is sent.
        ''' </summary>
        Public Property EFTAccount() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyEftListItem)
            Get
                Return m_EFTAccount
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyEftListItem))
                m_EFTAccount = value
            End Set
        End Property
#End Region

        '============================================================================
        ' Member Functions
        '============================================================================

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' The serializer invokes this after reading a received message into the fields.
        ''' OnSerializingMethod and OnSerializedMethod bracket the opposite direction.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadEFTAccount.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' ResponseBase is closed over this namespace's ResponseData, so this response carries the
    ''' EFTAccount collection.
    ''' </summary>
    <MessageContract(WrapperName:="LoadEFTAccount.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
