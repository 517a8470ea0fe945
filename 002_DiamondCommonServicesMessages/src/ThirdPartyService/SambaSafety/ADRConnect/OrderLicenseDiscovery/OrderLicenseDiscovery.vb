' Declares the request and response payloads for ordering a license discovery on a policy's
' drivers, wrapped by OrderLicenseDiscovery.Request and OrderLicenseDiscovery.Response message
' contracts. The request names drivers by number and carries the policy image and a
' system-generated flag; the response returns third-party data and a policy image. Serialized
' private fields set the wire names, so renaming a property leaves the contract unchanged.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.SambaSafety


Namespace ThirdPartyService.SambaSafety.ADRConnect.OrderLicenseDiscovery

#Region "Request Classes"

    <DataContract()>
    <KnownType(GetType(Image))>
    <KnownType(GetType(SambaSafetyViolationHistoryPeriod))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' Items in this untyped ArrayList are written as objects, so each needs a runtime type the
        ''' serializer can resolve; a Nothing list is omitted from the message.
        ''' </summary>
        <DataMember(Name:="DriverNums", EmitDefaultValue:=False)> _
        Private m_DriverNums As ArrayList

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Image

        ''' <summary>
        ''' A False flag is omitted when sending and reads back as False when absent.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        Private m_SystemGenerated As Boolean

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Only objects built in code get the empty list; a deserialized request keeps whatever was
        ''' sent, and DriverNums is Nothing if the sender had set it to Nothing.
        ''' </summary>
        Public Sub New()
            m_DriverNums = New ArrayList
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
        ''' Never returns Nothing: if the response carried no ThirdPartyData, the first read creates
        ''' an empty one, which is then kept and would be serialized if the object is sent again.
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

    <MessageContract(WrapperName:="OrderLicenseDiscovery.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="OrderLicenseDiscovery.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
