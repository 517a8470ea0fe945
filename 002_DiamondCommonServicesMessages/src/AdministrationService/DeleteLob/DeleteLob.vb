' The request identifies its target by agency, company, state and Lob IDs, and it carries a
' ReturnAllLobs flag. The response carries a Result flag and an AgencyLobs collection of
' CompanyStateLOBAgency items. The collection is exposed read-only and is created on first access,
' so callers can add to it without checking for Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteLob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All four IDs are Integer and are dropped from the message when they are 0. For example,
        ''' a request with only AgencyId 5 and LobId 3 set sends just those two elements, and the
        ''' service reads CompanyId and StateId as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Private m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                m_LobId = Value
            End Set
        End Property

        ''' <summary>
        ''' False is the default value and is not written, so only a True value reaches the service.
        ''' </summary>
        <DataMember(Name:="ReturnAllLobs", EmitDefaultValue:=False)> _
        Private m_ReturnAllLobs As Boolean
        Public Property ReturnAllLobs() As Boolean
            Get
                Return m_ReturnAllLobs
            End Get
            Set(ByVal Value As Boolean)
                m_ReturnAllLobs = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <DataContract()> _
    <KnownType(GetType(CompanyStateLOBAgency))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean
        Public Property Result() As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal Value As Boolean)
                m_Result = Value
            End Set
        End Property

        ''' <summary>
        ''' The DataMember is on the field, so the serializer fills it directly even though the
        ''' property has no setter. A Nothing field is omitted from the message. An empty collection
        ''' created by the getter is not a default value, so it is written.
        ''' </summary>
        <DataMember(Name:="AgencyLobs", EmitDefaultValue:=False)> _
        Private m_AgencyLobs As InsCollection(Of CompanyStateLOBAgency)
        Public ReadOnly Property AgencyLobs() As InsCollection(Of CompanyStateLOBAgency)
            Get
                ' Deserialization does not run the constructor, so the field stays Nothing when
                ' the message had no AgencyLobs. Creating the collection here makes the getter
                ' return an empty list in that case instead of Nothing.
                If m_AgencyLobs Is Nothing Then m_AgencyLobs = New InsCollection(Of CompanyStateLOBAgency)
                Return m_AgencyLobs
            End Get
        End Property

        Public Sub New()
            MyBase.new()
        End Sub

#Region "Serialization Callbacks"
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

    <MessageContract(WrapperName:="DeleteLob.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteLob.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
