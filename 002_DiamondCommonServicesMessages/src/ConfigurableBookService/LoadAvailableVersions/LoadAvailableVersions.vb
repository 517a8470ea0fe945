' Declares the message contracts for the LoadAvailableVersions operation. The request carries a
' book type, an IncludeAll flag, and RFU version, company, state and Lob ids. The response returns
' a Success flag and an InsCollection of AvailableVersionItem. That data contract, declared here,
' describes one version with its ids, start, end and renewal dates, engine object, State, Lob,
' Name and XML file name. AvailableVersionItem normalises its five string members around
' serialization, so blank strings never travel and are never Nothing afterwards. Every member sets
' EmitDefaultValue False, so zero, False, Date.MinValue and Nothing values are dropped from the
' wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.LoadAvailableVersions
#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="BookType", EmitDefaultValue:=False)>
        Private m_BookType As Integer
        Public Property BookType As Integer
            Get
                Return m_BookType
            End Get
            Set(value As Integer)
                m_BookType = value
            End Set
        End Property

        ''' <summary>
        ''' A False IncludeAll is not written, so the receiver reads False both when it was sent as
        ''' False and when the member is absent.
        ''' </summary>
        <DataMember(Name:="IncludeAll", EmitDefaultValue:=False)>
        Private m_IncludeAll As Boolean
        Public Property IncludeAll As Boolean
            Get
                Return m_IncludeAll
            End Get
            Set(value As Boolean)
                m_IncludeAll = value
            End Set
        End Property

        ''' <summary>
        ''' An RFUVersionId of 0, like any other id of 0 in this request, is dropped from the
        ''' message. The service sees 0, which cannot be told apart from an id that was never
        ''' supplied.
        ''' </summary>
        <DataMember(Name:="RFUVersionId", EmitDefaultValue:=False)>
        Private m_RFUVersionId As Integer
        Public Property RFUVersionId As Integer
            Get
                Return m_RFUVersionId
            End Get
            Set(value As Integer)
                m_RFUVersionId = value
            End Set
        End Property

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                m_StateId = value
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer
        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                m_LobId = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAvailableVersions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' KnownType registers AvailableVersionItem with the serializer for the items of
    ''' AvailableVersions. The hooks in this class make no changes; the string handling happens in
    ''' the item-level hooks below.
    ''' </summary>
    <DataContract(), KnownType(GetType(AvailableVersionItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Qualified through the Objects namespace. A Nothing collection is left out and arrives as
        ''' Nothing. An empty collection is still written and arrives empty.
        ''' </summary>
        <DataMember(Name:="AvailableVersions", EmitDefaultValue:=False)>
        Private m_AvailableVersions As Objects.InsCollection(Of AvailableVersionItem)
        Public Property AvailableVersions As Objects.InsCollection(Of AvailableVersionItem)
            Get
                Return m_AvailableVersions
            End Get
            Set(value As Objects.InsCollection(Of AvailableVersionItem))
                m_AvailableVersions = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Inherits InsObject and carries one version entry. Its string members are cleared to Nothing
    ''' before writing and restored to String.Empty after writing and after reading. The numeric and
    ''' Date members depend only on EmitDefaultValue.
    ''' </summary>
    <DataContract()>
    Public Class AvailableVersionItem
        Inherits Objects.InsObject

#Region "Fields"

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        <DataMember(Name:="RFUVersionId", EmitDefaultValue:=False)>
        Private m_RFUVersionId As Integer
        Public Property RFUVersionId As Integer
            Get
                Return m_RFUVersionId
            End Get
            Set(value As Integer)
                m_RFUVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' StartDate, EndDate and the two renewal dates are omitted when they equal Date.MinValue,
        ''' their default. An unset date therefore reaches the receiver as Date.MinValue rather than
        ''' as a missing value.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Private m_StartDate As Date
        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                m_StartDate = value
            End Set
        End Property

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As Date
        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        Private m_RenewalEffectiveDate As Date
        Public Property RenewalEffectiveDate As Date
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(value As Date)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Private m_RenewalExpirationDate As Date
        Public Property RenewalExpirationDate As Date
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(value As Date)
                m_RenewalExpirationDate = value
            End Set
        End Property

        ''' <summary>
        ''' EngineObject, State, Lob, Name and XmlFileName are the five strings the hooks below
        ''' normalise. A new string member needs matching lines in all three hooks to behave the
        ''' same way.
        ''' </summary>
        <DataMember(Name:="EngineObject", EmitDefaultValue:=False)>
        Private m_EngineObject As String
        Public Property EngineObject As String
            Get
                Return m_EngineObject
            End Get
            Set(value As String)
                m_EngineObject = value
            End Set
        End Property

        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Private m_State As String
        Public Property State As String
            Get
                Return m_State
            End Get
            Set(value As String)
                m_State = value
            End Set
        End Property

        <DataMember(Name:="Lob", EmitDefaultValue:=False)>
        Private m_Lob As String
        Public Property Lob As String
            Get
                Return m_Lob
            End Get
            Set(value As String)
                m_Lob = value
            End Set
        End Property

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As String
        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                m_Name = value
            End Set
        End Property

        <DataMember(Name:="XmlFileName", EmitDefaultValue:=False)>
        Private m_XmlFileName As String
        Public Property XmlFileName As String
            Get
                Return m_XmlFileName
            End Get
            Set(value As String)
                m_XmlFileName = value
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For example, a State of one space becomes Nothing here and is not written. The
            ' receiver's OnDeserializedMethod then turns the missing member into String.Empty, so
            ' blank and empty strings look the same on both ends.
            If String.IsNullOrWhiteSpace(m_EngineObject) Then m_EngineObject = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Lob) Then
                m_Lob = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If
            ' XmlFileName is checked the same way as the others, so a whitespace-only file name
            ' sends nothing for that member.
            If String.IsNullOrWhiteSpace(m_XmlFileName) Then
                m_XmlFileName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_EngineObject Is Nothing Then
                m_EngineObject = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Lob Is Nothing Then
                m_Lob = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_XmlFileName Is Nothing Then
                m_XmlFileName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member absent from the message leaves its field as Nothing, because the data
            ' contract serializer does not run constructors or field initialisers. These checks
            ' set String.Empty so code reading the item can call string methods without a null
            ' check.
            If m_EngineObject Is Nothing Then
                m_EngineObject = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Lob Is Nothing Then
                m_Lob = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_XmlFileName Is Nothing Then
                m_XmlFileName = String.Empty
            End If
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' WrapperName names the message body wrapper. It must stay the same on client and service for
    ''' the message to be matched to the operation.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAvailableVersions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
