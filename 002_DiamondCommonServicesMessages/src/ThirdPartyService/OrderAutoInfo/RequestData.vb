' Parameters for ordering auto info reports: the interface type, the policy image and its ids,
' driver and vehicle number lists, and a set of flags that shape the order. Each member is written
' only when it differs from its CLR default, so zero ids, False flags and Nothing references stay
' off the wire. Two fields start from non-default values, SaveRequest as True and IPAddress as
' Empty. The serialization hooks keep IPAddress non-null on both sides while blank addresses are
' dropped from the message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Interface

Namespace ThirdPartyService.OrderAutoInfo

    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    <KnownType(GetType(Enums.Interface.InterfaceType))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeId As Enums.Interface.InterfaceType
        Public Property InterfaceTypeId() As Enums.Interface.InterfaceType
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal value As Enums.Interface.InterfaceType)
                m_InterfaceTypeId = value
            End Set
        End Property


        ''' <summary>
        ''' When PolicyImage is set, the whole image is carried. The separate PolicyId,
        ''' PolicyImageNum and VersionId integers are sent on their own, and nothing here checks
        ''' that they match the image.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        <DataMember(Name:="ForceNewToken", EmitDefaultValue:=False)>
        Private m_ForceNewToken As Boolean
        Public Property ForceNewToken() As Boolean
            Get
                Return m_ForceNewToken
            End Get
            Set(ByVal value As Boolean)
                m_ForceNewToken = value
            End Set
        End Property

        ''' <summary>
        ''' Both number lists use their property names as wire names. Nothing is omitted, while an
        ''' empty array is sent as an empty list.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SpecificDriverNumbers() As Integer()

        <DataMember(EmitDefaultValue:=False)>
        Public Property SpecificVehicleNumbers() As Integer()

        <DataMember(Name:="ForcedMVR", EmitDefaultValue:=False)>
        Private m_ForcedMVR As Boolean
        Public Property ForcedMVR() As Boolean
            Get
                Return m_ForcedMVR
            End Get
            Set(ByVal value As Boolean)
                m_ForcedMVR = value
            End Set
        End Property

        ''' <summary>
        ''' Starts True on a new instance, and since True is not the default, it is written; setting
        ''' it False omits it. A receiver that finds no element keeps the Boolean default False,
        ''' because the data contract serializer does not run this initializer, so an omitted
        ''' SaveRequest reads as False.
        ''' </summary>
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)>
        Private m_SaveRequest As Boolean = True
        Public Property SaveRequest() As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(ByVal value As Boolean)
                m_SaveRequest = value
            End Set
        End Property

        ''' <summary>
        ''' The Empty initializer applies only to instances built with New. On deserialization it is
        ''' skipped, so the OnDeserialized hook below supplies Empty instead.
        ''' </summary>
        <DataMember(Name:="IPAddress", EmitDefaultValue:=False)>
        Private m_IPAddress As String = String.Empty
        Public Property IPAddress() As String
            Get
                Return m_IPAddress
            End Get
            Set(ByVal value As String)
                m_IPAddress = value
            End Set
        End Property

        <DataMember(Name:="ManualClueSubmission", EmitDefaultValue:=False)>
        Private m_ManualClueSubmission As Boolean
        Public Property ManualClueSubmission() As Boolean
            Get
                Return m_ManualClueSubmission
            End Get
            Set(ByVal value As Boolean)
                m_ManualClueSubmission = value
            End Set
        End Property

        <DataMember(Name:="AdditionalDriverDiscoverySearch", EmitDefaultValue:=False)>
        Private m_AdditionalDriverDiscoverySearch As Boolean
        Public Property AdditionalDriverDiscoverySearch() As Boolean
            Get
                Return m_AdditionalDriverDiscoverySearch
            End Get
            Set(ByVal value As Boolean)
                m_AdditionalDriverDiscoverySearch = value
            End Set
        End Property

        <DataMember(Name:="IncludeCurrentCarrier", EmitDefaultValue:=False)>
        Private m_IncludeCurrentCarrier As Boolean
        Public Property IncludeCurrentCarrier() As Boolean
            Get
                Return m_IncludeCurrentCarrier
            End Get
            Set(ByVal value As Boolean)
                m_IncludeCurrentCarrier = value
            End Set
        End Property

        ''' <summary>
        ''' ADDOnlySearch, AdditionalDriverDiscoverySearch and IncludeCurrentCarrier are independent
        ''' flags; nothing here makes one depend on another.
        ''' </summary>
        <DataMember(Name:="ADDOnlySearch", EmitDefaultValue:=False)>
        Private m_ADDOnlySearch As Boolean
        Public Property ADDOnlySearch() As Boolean
            Get
                Return m_ADDOnlySearch
            End Get
            Set(ByVal value As Boolean)
                m_ADDOnlySearch = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Turns "" or "  " into Nothing so the address is omitted; without this, Empty is not
            ' Nothing and would be emitted as an empty element.
            If String.IsNullOrWhiteSpace(m_IPAddress) Then m_IPAddress = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After the write, a blanked address becomes Empty again, so the sender's object keeps
            ' a non-null value; whitespace such as "  " is not restored.
            If m_IPAddress Is Nothing Then m_IPAddress = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An absent element leaves the field Nothing on the receiving side; this gives callers
            ' Empty instead.
            If m_IPAddress Is Nothing Then m_IPAddress = String.Empty
        End Sub
    End Class

End Namespace
