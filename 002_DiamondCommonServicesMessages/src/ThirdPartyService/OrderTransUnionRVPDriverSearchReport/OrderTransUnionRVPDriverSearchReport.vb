' Defines the data contracts for ordering a driver search report. The request carries a policy
' image and two flags, and the response declares no members beyond its base. The PolicyImage
' getter creates an empty image when none is set, so callers can fill it in place. Because the
' serializer reads the backing field, an image that was never read or assigned is omitted from the
' message, while merely reading the property causes an empty image to be sent.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Utility
Imports Diamond.Common.Objects
Namespace ThirdPartyService.OrderTransUnionRVPDriverSearchReport
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Policy.Image
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        <DataMember(Name:="ReturnAutomaticOrderAuthorizationErrors", EmitDefaultValue:=False)>
        Private m_ReturnAutomaticOrderAuthorizationErrors As Boolean

        Public Property PolicyImage As Policy.Image
            Get
                ' Lazy creation means reading PolicyImage never returns Nothing, even after it was
                ' set to Nothing or after a message that omitted it was deserialized.
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Policy.Image()
                Return m_PolicyImage
            End Get
            Set(value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property ReturnAutomaticOrderAuthorizationErrors As Boolean
            Get
                Return m_ReturnAutomaticOrderAuthorizationErrors
            End Get
            Set(value As Boolean)
                m_ReturnAutomaticOrderAuthorizationErrors = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Registers CreditScoreReason as a type the serializer may meet in this response's object
    ''' graph; the class declares no members and its callbacks do nothing.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ThirdParty.CreditScoreReason))>
    Public Class ResponseData : Inherits ResponseDataBase
#Region " Serialization event overrides "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

End Namespace
