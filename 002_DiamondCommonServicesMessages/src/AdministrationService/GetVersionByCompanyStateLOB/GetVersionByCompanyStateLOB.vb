' Carries three integer ids (company, state, lob) to the service and a collection of Version
' objects back, as WCF contracts. RequestData and ResponseData hold the payload, and Request and
' Response wrap each one in a named message through the generic base classes. Ids left at 0 are
' not written to the wire, and the response collection is created the first time it is read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.GetVersionByCompanyStateLOB

    <DataContract()> _
    Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"
        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is not written at all; a receiver that finds
        ''' no CompanyId element keeps the field at 0, so an id of 0 and an id that was never sent
        ''' look the same. StateId and LobId follow the same rule.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
           Private m_CompanyId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
           Private m_StateId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
           Private m_LobId As Integer


#End Region

#Region "Constructors"

#End Region

#Region "Methods"

#End Region

#Region "Properties"
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers Version with the DataContractSerializer so the items of
    ''' AvailableVersions can be read and written.
    ''' </summary>
    <DataContract(), KnownType(GetType(Version))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        <DataMember(Name:="AvailableVersions", EmitDefaultValue:=False)> _
        Private m_AvailableVersions As InsCollection(Of Version)


#End Region

#Region "Constructors"
#End Region


#Region "Properties"
        ''' <summary>
        ''' Read-only, so callers fill the collection with Add rather than replacing it. The getter
        ''' creates an empty collection whenever the field is Nothing, for example after a message
        ''' that left the member out. Reading it before sending turns Nothing into an empty
        ''' collection, and that collection is then written, because only Nothing counts as the
        ''' default.
        ''' </summary>
        Public ReadOnly Property AvailableVersions() As InsCollection(Of Version)
            Get
                If m_AvailableVersions Is Nothing Then
                    m_AvailableVersions = New InsCollection(Of Version)
                End If
                Return m_AvailableVersions
            End Get
        End Property

#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' The serializer calls this just before the object is written; any logic added here runs
        ''' on every send, before the DataMember fields are read.
        ''' </summary>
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

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, so client and service must both
    ''' use this exact string.
    ''' </summary>
    <MessageContract(WrapperName:="GetVersionByCompanyStateLOB.Request")> _
Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetVersionByCompanyStateLOB.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
