' Requests the checks that match a company/state/line-of-business selection, a suspense account
' and a check type, and defines ResponseData to carry the matching Checks. Request wraps
' RequestData as the message body. The request fields match those of the queue-building request,
' without its end-of-day flag.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Imports System.ServiceModel

Namespace CheckService.LoadChecks
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing CompanyStateLob, a SuspenseAccountId of 0 and the CheckType whose underlying
        ''' value is 0 are all omitted from the message, and the receiver reads the same defaults
        ''' back.
        ''' </summary>
        <DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False)>
        Dim m_CompanyStateLob As Global.Diamond.Common.Objects.Checks.CompanyStateLob
        <DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)>
        Dim m_SuspenseAccountId As Integer
        <DataMember(Name:="CheckType", EmitDefaultValue:=False)>
        Dim m_CheckType As CheckType

        Public Property CompanyStateLob As Global.Diamond.Common.Objects.Checks.CompanyStateLob
            Get
                Return m_CompanyStateLob
            End Get
            Set(value As Global.Diamond.Common.Objects.Checks.CompanyStateLob)
                m_CompanyStateLob = value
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

        Public Property CheckType As CheckType
            Get
                Return m_CheckType
            End Get
            Set(value As CheckType)
                m_CheckType = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers Checks with the serializer so items in ChecksArray can be read on the
    ''' receiving side.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(Diamond.Common.Objects.Checks.Checks))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ChecksArray", EmitDefaultValue:=False)>
        Dim m_ChecksArray As InsCollection(Of Diamond.Common.Objects.Checks.Checks)

        ''' <summary>
        ''' The first read while unset stores a new empty collection. Because serialization reads
        ''' m_ChecksArray directly, an untouched list is omitted, but a list that was only read is
        ''' sent as an empty collection.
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

        ''' <summary>
        ''' The serialization hooks do nothing, so ChecksArray is written as it stands.
        ''' </summary>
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

    <MessageContract(WrapperName:="LoadChecks.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
