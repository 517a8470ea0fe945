' Defines the request and response payloads for the check service's queue-building call. A caller
' fills RequestData with a company/state/line-of-business selection, a check type, a suspense
' account id and an end-of-day flag, and Request wraps it as the message body. The service answers
' with ResponseData holding a collection of Checks, wrapped in Response. Every member is
' serialized through its private backing field rather than its property, so getter logic does not
' run while the message is written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.ServiceModel

Namespace CheckService.BuildQueue
    ''' <summary>
    ''' KnownType registers CompanyStateLob with the data contract serializer, so the object held in
    ''' m_CompanyStateLob can be read back on the receiving side.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(Global.Diamond.Common.Objects.Checks.CompanyStateLob))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is False on every member here, so a Nothing CompanyStateLob, a zero
        ''' CheckType or SuspenseAccountId and a False EndOfDay are left out of the message. The
        ''' receiver then reads those same defaults back, so zero and unset cannot be told apart.
        ''' </summary>
        <DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False)>
        Dim m_CompanyStateLob As Global.Diamond.Common.Objects.Checks.CompanyStateLob
        <DataMember(Name:="CheckType", EmitDefaultValue:=False)>
        Dim m_CheckType As CheckType
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
        Dim m_SuspenseAccountId As Integer
        <DataMember(Name:="EndOfDay", EmitDefaultValue:=False)>
        Dim m_EndOfDay As Boolean

        Public Property CompanyStateLob As Global.Diamond.Common.Objects.Checks.CompanyStateLob
            Get
                Return m_CompanyStateLob
            End Get
            Set(value As Global.Diamond.Common.Objects.Checks.CompanyStateLob)
                m_CompanyStateLob = value
            End Set
        End Property

        Public Property CheckType As CheckType
            Get
                Return m_CheckType
            End Get
            Set(value As CheckType)
                m_CheckType = value
            End Set
        End Property

        Public Property SuspenseAccountId As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(value As Integer)
                m_SuspenseAccountId = value
            End Set
        End Property

        Public Property EndOfDay As Boolean
            Get
                Return m_EndOfDay
            End Get
            Set(value As Boolean)
                m_EndOfDay = value
            End Set
        End Property

    End Class

    <DataContract>
    <KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
        Dim m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

        ''' <summary>
        ''' This getter never returns Nothing: the first read of an unset list stores and returns a
        ''' new empty collection. The serializer reads m_ChecksArray directly, so a list nobody
        ''' touched is omitted, while a list that was read once is sent as an empty collection.
        ''' </summary>
        Public Property ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)
            Get
                If m_ChecksArray Is Nothing Then
                    m_ChecksArray = New InsCollection(Of Diamond.Common.Objects.Checks.Checks)
                End If
                Return m_ChecksArray
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Checks.Checks))
                m_ChecksArray = value
            End Set
        End Property

#Region "Serialization Methods"

        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized>Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="BuildQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="BuildQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
