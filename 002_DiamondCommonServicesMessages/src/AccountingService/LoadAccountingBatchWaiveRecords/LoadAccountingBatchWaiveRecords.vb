' Defines the messages for loading batch waive records. RequestData filters by a start and end
' date and by CompanyId, StateId and LobId. Response carries ResponseData, whose Records
' collection of BatchWaive objects holds the results. The Records getter creates an empty
' collection on first read, so callers never get Nothing from it. The serializer hooks in
' ResponseData are called around serialization, but their bodies hold only comments.
#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting

#End Region
Namespace AccountingService.LoadAccountingBatchWaiveRecords

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Data Members"
        ''' <summary>
        ''' StartDate and EndDate are sent only when they differ from Date.MinValue. If neither is
        ''' set, the service receives 1/1/0001 for both.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StartDate")> _
        Private m_StartDate As Date
        <DataMember(EmitDefaultValue:=False, Name:="EndDate")> _
        Private m_EndDate As Date
        ''' <summary>
        ''' These three fields are Protected rather than Private, so a derived class can write them
        ''' directly without going through the properties. The wire still uses the Name values, and
        ''' each value is omitted when 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")> _
        Protected m_CompanyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="StateId")> _
        Protected m_StateId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="LobId")> _
        Protected m_LobId As Integer

#End Region

#Region "Constructors/Destructors"
        Public Sub New()
        End Sub
#End Region


        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property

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

    End Class

    ''' <summary>
    ''' KnownType adds BatchWaive to the types the serializer accepts for this contract when it
    ''' reads Records back.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(BatchWaive))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"
        <DataMember(EmitDefaultValue:=False, Name:="Records")>
        Private m_Records As InsCollection(Of BatchWaive)

#End Region


#Region "Constructors/Destructors"


        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        ''' <summary>
        ''' The getter fills m_Records on first read. The serializer works on the field, not the
        ''' property. A response whose Records was never read or set therefore sends no Records
        ''' element, and a receiver reading Records then gets an empty collection instead of
        ''' Nothing. Assigning Nothing is allowed, but the next read replaces it with a new empty
        ''' collection.
        ''' </summary>
        Public Property Records() As InsCollection(Of BatchWaive)
            Get
                If m_Records Is Nothing Then
                    m_Records = New InsCollection(Of BatchWaive)
                End If
                Return m_Records
            End Get
            Set(ByVal value As InsCollection(Of BatchWaive))
                m_Records = value
            End Set
        End Property

#End Region

#Region "OnSerializing/OnSerialized/OnDeserialized Methods"

        ''' <summary>
        ''' The serializer calls this just before writing the object. The body has no statements, so
        ''' it does not change what is sent. Code added here runs on every serialization of a
        ''' response.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to prepare the object for Serializing.
        End Sub


        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to clean up/reset any object's state after it has been serialized (if needed).
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run constructors or field initializers when it reads an
        ''' object. This hook is therefore the point where members that arrived missing could be
        ''' given values, but as written it leaves them as read.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to initialize values to members, objects that were not Serialized.
        End Sub
#End Region


    End Class

    ''' <summary>
    ''' Request and Response add nothing beyond their generic bases except the WrapperName attribute
    ''' and an empty constructor.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadAccountingBatchWaiveRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAccountingBatchWaiveRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

    End Class


End Namespace
