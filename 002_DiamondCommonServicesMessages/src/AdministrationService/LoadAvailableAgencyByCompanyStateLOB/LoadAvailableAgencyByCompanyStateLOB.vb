' Request and response pair for loading agency company-state-LOB records by company, state, LOB
' and effective date. RequestData carries the four filter values, and each is omitted from the
' message when it holds its type's default. ResponseData returns AgencyCompanyStateLob items under
' the wire name AvailableCompanyStateLob.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency


Namespace AdministrationService.LoadAvailableAgencyByCompanyStateLOB

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The company, state and LOB IDs are all Long. Any that stays at 0 is not written, so the
        ''' receiver cannot tell 0 from unset for any of the three.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Long
        Public Property CompanyId() As Long
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Long)
                m_CompanyId = value
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Long
        Public Property StateId() As Long
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Long)
                m_StateId = value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Long
        Public Property LobId() As Long
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Long)
                m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' An Effdate left at the default Date value is omitted. For example, a request with
        ''' CompanyId, StateId and LobId set to nonzero values but no date sends three members, and
        ''' the receiver sees Effdate as the default.
        ''' </summary>
        <DataMember(Name:="Effdate", EmitDefaultValue:=False)>
        Private m_Effdate As Date
        Public Property Effdate() As Date
            Get
                Return m_Effdate
            End Get
            Set(ByVal value As Date)
                m_Effdate = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadAvailableAgencyByCompanyStateLOB.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(AgencyCompanyStateLob))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name AvailableCompanyStateLob differs from the property name. Renaming the
        ''' property leaves the message unchanged, while changing Name alters what clients receive.
        ''' </summary>
        <DataMember(Name:="AvailableCompanyStateLob", EmitDefaultValue:=False)>
        Private m_AvailableAgencyByCompanyStateLOB As InsCollection(Of AgencyCompanyStateLob)
        ''' <summary>
        ''' No initializer or lazy check, so this returns Nothing until it is assigned or read from
        ''' a message that contains the member.
        ''' </summary>
        Public Property AvailableAgencyByCompanyStateLOB() As InsCollection(Of AgencyCompanyStateLob)
            Get
                Return m_AvailableAgencyByCompanyStateLOB
            End Get
            Set(ByVal value As InsCollection(Of AgencyCompanyStateLob))
                m_AvailableAgencyByCompanyStateLOB = value
            End Set
        End Property

        ''' <summary>
        ''' These serializer callbacks have empty bodies and change nothing before writing, after
        ''' writing or after reading.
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
    End Class

    <MessageContract(WrapperName:="LoadAvailableAgencyByCompanyStateLOB.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
