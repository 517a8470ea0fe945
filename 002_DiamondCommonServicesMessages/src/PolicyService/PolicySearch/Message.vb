' Supplies generic base classes for policy search messages. RequestBase and ResponseBase constrain
' their data type to the search-specific RequestDataBase and ResponseDataBase declared here. As a
' result, every search message built on them carries the common filters, a starting index, a
' result cap and address sources, and returns a results collection with a total count. These data
' classes in turn derive from the general message data bases, so they keep whatever those provide.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Web
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.PolicySearch


    ''' <summary>
    ''' The constraint names this namespace's RequestDataBase, not the general one, so only search
    ''' request data can be used with it.
    ''' </summary>
    <MessageContract()>
    Public Class RequestBase(Of T As {RequestDataBase, New})
        Inherits Messages.RequestBase(Of T)

    End Class

    ''' <summary>
    ''' KnownType registers WebVersion so the serializer accepts it in AvailableWebVersions.
    ''' </summary>
    <DataContract(), KnownType(GetType(WebVersion))>
    Public Class RequestDataBase
        Inherits Messages.RequestDataBase

#Region " Fields "

        <DataMember(Name:="AvailableWebVersions", EmitDefaultValue:=False)>
        Private m_AvailableWebVersions As InsCollection(Of WebVersion)

        ''' <summary>
        ''' Text with EmitDefaultValue off: only Nothing is omitted; an empty string is still
        ''' written, since this class has no hook to blank it.
        ''' </summary>
        <DataMember(Name:="AgencyCodeOrGroupID", EmitDefaultValue:=False)>
        Private m_AgencyCodeOrGroupID As String

        <DataMember(Name:="ReturnUserOwnsTransactionFlag", EmitDefaultValue:=False)>
        Private m_ReturnUserOwnsTransactionFlag As Boolean

        <DataMember(Name:="ExcludeCancelledPolicies", EmitDefaultValue:=False)>
        Private m_ExcludeCancelledPolicies As Boolean

        <DataMember(Name:="ExcludeQuoteImages", EmitDefaultValue:=False)>
        Private m_ExcludeQuoteImages As Boolean

        ''' <summary>
        ''' EmitDefaultValue is on here, so the cap is always written, even when it is zero, and a
        ''' request that never sets it sends 50. Deserialization does not run the initializer, so
        ''' the receiver relies on the value being present in the message.
        ''' </summary>
        <DataMember(Name:="MaximumResultCount", EmitDefaultValue:=True)>
        Private m_MaximumResultCount As Integer = 50

        <DataMember(Name:="PartialMatch", EmitDefaultValue:=False)>
        Private m_PartialMatch As Boolean

        ''' <summary>
        ''' Zero is omitted with EmitDefaultValue off and reads back as zero.
        ''' </summary>
        <DataMember(Name:="StartingItemIndex", EmitDefaultValue:=False)>
        Private m_StartingItemIndex As Integer

        ''' <summary>
        ''' Not lazily created like AvailableWebVersions: it stays Nothing until assigned, is then
        ''' omitted from the message, and callers must handle Nothing.
        ''' </summary>
        <DataMember(Name:="AddressSourcesToSearch", EmitDefaultValue:=False)>
        Private m_AddressSourcesToSearch As InsCollection(Of NameAddressSourceSearchTypeLink)

        <DataMember(Name:="UseLocationAddress", EmitDefaultValue:=False)>
        Private m_UseLocationAddress As Boolean
#End Region

#Region " Properties "

        ''' <summary>
        ''' Read-only and created on first use, so callers fill the returned collection rather than
        ''' replace it, and never see Nothing.
        ''' </summary>
        Public ReadOnly Property AvailableWebVersions As InsCollection(Of WebVersion)
            Get
                If m_AvailableWebVersions Is Nothing Then m_AvailableWebVersions = New InsCollection(Of WebVersion)
                Return m_AvailableWebVersions
            End Get
        End Property

        Public Property AgencyCodeOrGroupID As String
            Get
                Return m_AgencyCodeOrGroupID
            End Get
            Set(value As String)
                m_AgencyCodeOrGroupID = Value
            End Set
        End Property

        Public Property ReturnUserOwnsTransactionFlag As Boolean
            Get
                Return m_ReturnUserOwnsTransactionFlag
            End Get
            Set(value As Boolean)
                m_ReturnUserOwnsTransactionFlag = Value
            End Set
        End Property

        Public Property ExcludeCancelledPolicies As Boolean
            Get
                Return m_ExcludeCancelledPolicies
            End Get
            Set(value As Boolean)
                m_ExcludeCancelledPolicies = Value
            End Set
        End Property

        Public Property ExcludeQuoteImages As Boolean
            Get
                Return m_ExcludeQuoteImages
            End Get
            Set(value As Boolean)
                m_ExcludeQuoteImages = Value
            End Set
        End Property

        Public Property MaximumResultCount As Integer
            Get
                Return m_MaximumResultCount
            End Get
            Set(value As Integer)
                m_MaximumResultCount = Value
            End Set
        End Property

        ''' <summary>
        ''' Overridable, like UseLocationAddress; the DataMember sits on the base field, so an
        ''' override that does not store through MyBase changes what callers see but not what is
        ''' serialized.
        ''' </summary>
        Public Overridable Property PartialMatch As Boolean
            Get
                Return m_PartialMatch
            End Get
            Set(value As Boolean)
                m_PartialMatch = Value
            End Set
        End Property

        Public Property StartingItemIndex As Integer
            Get
                Return m_StartingItemIndex
            End Get
            Set(value As Integer)
                m_StartingItemIndex = Value
            End Set
        End Property

        Public Property AddressSourcesToSearch As InsCollection(Of NameAddressSourceSearchTypeLink)
            Get
                Return m_AddressSourcesToSearch
            End Get
            Set(value As InsCollection(Of NameAddressSourceSearchTypeLink))
                m_AddressSourcesToSearch = Value
            End Set
        End Property

        Public Overridable Property UseLocationAddress As Boolean
            Get
                Return m_UseLocationAddress
            End Get
            Set(value As Boolean)
                m_UseLocationAddress = Value
            End Set
        End Property

#End Region

#Region " Serialization Handling "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Same pattern as RequestBase: the data type must derive from this namespace's
    ''' ResponseDataBase.
    ''' </summary>
    <MessageContract()>
    Public Class ResponseBase(Of T As {ResponseDataBase, New})
        Inherits Messages.ResponseBase(Of T)

    End Class


    ''' <summary>
    ''' KnownType registers PolicySearchResult for the Results collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(PolicySearchResult))>
    Public Class ResponseDataBase
        Inherits Messages.ResponseDataBase

#Region " Fields "

        <DataMember(Name:="Results", EmitDefaultValue:=False)>
        Private m_Results As InsCollection(Of PolicySearchResult)

        ''' <summary>
        ''' Set by the producer separately from Results; nothing here keeps it equal to the number
        ''' of items in Results.
        ''' </summary>
        <DataMember(Name:="TotalNumberOfRecordsFound", EmitDefaultValue:=False)>
        Private m_TotalNumberOfRecordsFound As Integer

#End Region

#Region " Properties "

        Public ReadOnly Property Results() As InsCollection(Of PolicySearchResult)
            Get
                ' Created on first access, so a response deserialized without Results still
                ' returns an empty collection.
                If m_Results Is Nothing Then m_Results = New InsCollection(Of PolicySearchResult)
                Return m_Results
            End Get
        End Property

        Public Property TotalNumberOfRecordsFound() As Integer
            Get
                Return m_TotalNumberOfRecordsFound
            End Get
            Set(value As Integer)
                m_TotalNumberOfRecordsFound = Value
            End Set
        End Property

#End Region

#Region " Serialization Handling "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
