' Requests the active risks for one client, with switches for vehicles, drivers and locations, and
' returns them as one XML string. The response keeps RisksXml from being Nothing for its callers:
' the getter and two of the serialization hooks turn Nothing into an empty string. The
' OnSerializing hook clears a blank value to Nothing just before writing, so that EmitDefaultValue
' False drops it from the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetActiveRisksByClientId

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Private m_ClientId As Integer
        Public Property ClientId As Integer
            Get

                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                m_ClientId = Value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue True writes False explicitly, so the receiver gets the sender's choice.
        ''' The True initializer does not run under the DataContractSerializer, so a request that
        ''' omits the element reads False, not True; the same applies to the two switches below.
        ''' </summary>
        <DataMember(Name:="IncludeVehicles", EmitDefaultValue:=True)> _
        Private m_IncludeVehicles As Boolean = True
        Public Property IncludeVehicles As Boolean
            Get

                Return m_IncludeVehicles
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeVehicles = Value
            End Set
        End Property

        <DataMember(Name:="IncludeDrivers", EmitDefaultValue:=True)> _
        Private m_IncludeDrivers As Boolean = True
        Public Property IncludeDrivers As Boolean
            Get

                Return m_IncludeDrivers
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeDrivers = Value
            End Set
        End Property

        <DataMember(Name:="IncludeLocations", EmitDefaultValue:=True)> _
        Private m_IncludeLocations As Boolean = True
        Public Property IncludeLocations As Boolean
            Get

                Return m_IncludeLocations
            End Get
            Set(ByVal Value As Boolean)
                m_IncludeLocations = Value
            End Set
        End Property


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="RisksXml", EmitDefaultValue:=False)> _
        Private m_RisksXml As String
        Public Property RisksXml As String
            Get
                ' Replaces Nothing with String.Empty and stores it in the field, so this getter
                ' never returns Nothing.
                If (m_RisksXml Is Nothing) Then
                    m_RisksXml = String.Empty
                End If
                Return m_RisksXml
            End Get
            Set(ByVal Value As String)
                m_RisksXml = Value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A value such as "   " or "" becomes Nothing here and is left out of the XML. The
            ' receiver then reads String.Empty, so the original whitespace does not survive.
            If (String.IsNullOrWhiteSpace(m_RisksXml)) Then m_RisksXml = Nothing
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes the OnSerializing change, so the sender's object holds String.Empty again
            ' after being written rather than its earlier blank text.
            If (m_RisksXml Is Nothing) Then m_RisksXml = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_RisksXml Is Nothing) Then m_RisksXml = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="GetActiveRisksByClientId.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetActiveRisksByClientId.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
