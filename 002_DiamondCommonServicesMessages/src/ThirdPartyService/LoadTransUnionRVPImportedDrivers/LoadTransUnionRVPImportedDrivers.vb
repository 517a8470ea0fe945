' Defines the messages for loading imported drivers for a policy. The request sends a policy ID,
' and the response returns the imported drivers, the highest imported driver number and a list of
' messages. The response constructor pre-creates both collections so server code can add to them
' at once. RequestBase and ResponseBase wrap the payloads as WCF messages.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.LoadTransUnionRVPImportedDrivers
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' An ID of 0 is the Integer default and is not written, so it reaches the receiver as 0
        ''' anyway.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Constructor
        '***********************************************************************
        Public Sub New()
            ' Empty collections are still serialized, since only Nothing counts as the default.
            ' The data contract serializer does not run this constructor when reading, so a reply
            ' missing the element leaves the field Nothing.
            m_RVPImportedDrivers = New Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPImportedDriver)()
            m_RVPMessages = New Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPMessage)()
        End Sub

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="RVPImportedDrivers", EmitDefaultValue:=False)>
        Private m_RVPImportedDrivers As Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPImportedDriver)

        ''' <summary>
        ''' The setter accepts Nothing, which replaces the pre-created list and causes the element
        ''' to be omitted.
        ''' </summary>
        Public Property RVPImportedDrivers() As Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPImportedDriver)
            Get
                Return m_RVPImportedDrivers
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPImportedDriver))
                m_RVPImportedDrivers = value
            End Set
        End Property

        <DataMember(Name:="MaxImportedDriverNumber", EmitDefaultValue:=False)>
        Private m_MaxImportedDriverNumber As Integer

        ''' <summary>
        ''' A maximum of 0 is omitted and read back as 0, so the receiver cannot tell zero from
        ''' unset.
        ''' </summary>
        Public Property MaxImportedDriverNumber() As Integer
            Get
                Return m_MaxImportedDriverNumber
            End Get
            Set(ByVal value As Integer)
                m_MaxImportedDriverNumber = value
            End Set
        End Property

        <DataMember(Name:="RVPMessages", EmitDefaultValue:=False)>
        Private m_RVPMessages As Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPMessage)

        ''' <summary>
        ''' Like the driver list, this starts empty when constructed but can be Nothing after
        ''' deserialization or if a caller sets it to Nothing.
        ''' </summary>
        Public Property RVPMessages() As Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPMessage)
            Get
                Return m_RVPMessages
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.ThirdParty.TransUnionTransmissionRVPMessage))
                m_RVPMessages = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadTransUnionRVPImportedDrivers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadTransUnionRVPImportedDrivers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
