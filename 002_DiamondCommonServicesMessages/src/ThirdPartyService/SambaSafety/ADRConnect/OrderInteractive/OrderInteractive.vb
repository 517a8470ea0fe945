' Declares the request and response payloads for ordering interactive driver records, wrapped by
' OrderInteractive.Request and OrderInteractive.Response message contracts. The request names the
' drivers by number and carries the policy image, a system-generated flag, the violation history
' period and a full-record flag; the response returns third-party data and a policy image.
' Defaults set in the request constructor hold only for objects built in code, since
' DataContractSerializer creates instances without running constructors.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.SambaSafety

Namespace ThirdPartyService.SambaSafety.ADRConnect.OrderInteractive

#Region "Request Classes"

    <DataContract()>
    <KnownType(GetType(Image))>
    <KnownType(GetType(SambaSafetyViolationHistoryPeriod))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' An untyped ArrayList; each item is serialized as an object, so its runtime type must be
        ''' one the serializer can resolve.
        ''' </summary>
        <DataMember(Name:="DriverNums", EmitDefaultValue:=False)> _
        Private m_DriverNums As ArrayList

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Image

        ''' <summary>
        ''' False is not written and an absent element reads as False, so sending False and omitting
        ''' the flag are the same.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        Private m_SystemGenerated As Boolean

        ''' <summary>
        ''' If this element is absent, deserialization leaves the enum's zero value rather than the
        ''' LastSix default from the constructor; EmitDefaultValue False also omits the zero value
        ''' when sending.
        ''' </summary>
        <DataMember(Name:="ViolationHistoryPeriod", EmitDefaultValue:=False)> _
        Private m_ViolationHistoryPeriod As SambaSafetyViolationHistoryPeriod

        <DataMember(Name:="FullMVR", EmitDefaultValue:=False)> _
        Private m_FullMVR As Boolean

#End Region

#Region "Constructors"

        ''' <summary>
        ''' DriverNums starts as an empty list and the period as LastSix, but a deserialized request
        ''' gets neither default, so DriverNums is Nothing on the receiving side when the sender had
        ''' set it to Nothing.
        ''' </summary>
        Public Sub New()
            m_DriverNums = New ArrayList
            m_ViolationHistoryPeriod = SambaSafetyViolationHistoryPeriod.LastSix
        End Sub

#End Region

#Region "Public Properties"

        Public Property DriverNums As ArrayList
            Get
                Return m_DriverNums
            End Get
            Set(ByVal value As ArrayList)
                m_DriverNums = value
            End Set
        End Property

        Public Property PolicyImage As Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property ViolationHistoryPeriod As SambaSafetyViolationHistoryPeriod
            Get
                Return m_ViolationHistoryPeriod
            End Get
            Set(ByVal value As SambaSafetyViolationHistoryPeriod)
                m_ViolationHistoryPeriod = value
            End Set
        End Property

        Public Property FullMVR As Boolean
            Get
                Return m_FullMVR
            End Get
            Set(ByVal value As Boolean)
                m_FullMVR = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region "Response Classes"

    <DataContract()>
    <KnownType(GetType(ThirdPartyData))>
    <KnownType(GetType(Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        <DataMember(Name:="ThirdPartyData", EmitDefaultValue:=False)> _
        Private m_ThirdPartyData As ThirdPartyData

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Image

#End Region

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Lazy creation means a response without ThirdPartyData still reads as a new, empty
        ''' ThirdPartyData rather than Nothing; PolicyImage has no such guard.
        ''' </summary>
        Public Property ThirdPartyData() As ThirdPartyData
            Get
                If (m_ThirdPartyData Is Nothing) Then
                    m_ThirdPartyData = New ThirdPartyData()
                End If
                Return m_ThirdPartyData
            End Get
            Set(ByVal value As ThirdPartyData)
                m_ThirdPartyData = value
            End Set
        End Property

        Public Property PolicyImage As Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

#End Region

#Region "Public Methods"
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class

#End Region

    <MessageContract(WrapperName:="OrderInteractive.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="OrderInteractive.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
