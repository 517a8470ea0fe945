Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.ContactManagement

Namespace Global.Diamond.Common.StaticDataManager

    ''' <summary>
    ''' The contact management lookup lists: contact sources and contact statuses, read from the
    ''' ContactSourceType and ContactStatusType tables of the data set.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ContactManagementData
        Inherits DataObjectBase

        ''' <summary>
        ''' The DataMember name fixes the serialized element, so the field can be renamed without
        ''' changing the contract; the initializer gives an empty list when no load runs.
        ''' </summary>
        <DataMember(Name:="ContactSourceTypes")>
        Private m_ContactSourceTypes As New InsCollection(Of ContactSourceType)
        <DataMember(Name:="ContactStatusTypes")>
        Private m_ContactStatusTypes As New InsCollection(Of ContactStatusType)

        Public Sub New()
            ' Passes 0 where the loading constructor passes the user type id, and loads nothing,
            ' so both lists stay empty.
            MyBase.New(0)
        End Sub

        Public Sub New(ByVal sourceData As DataSet, ByVal userTypeId As Integer, ByVal cacheEdition As Integer)
            MyBase.New(userTypeId)
            ' When CanLoad rejects the data set, LoadData is skipped and both lists keep their
            ' empty initial collections.
            If CanLoad(sourceData) Then LoadData(sourceData)
            ' Recorded after the load step, whether or not it ran.
            m_CacheEdition = cacheEdition
        End Sub

        Public Overrides ReadOnly Property DataCacheKey As String
            Get
                ' A fixed key that ignores the user type id, so every instance reports the same
                ' one.
                Return "ContactManagementData"
            End Get
        End Property

        Public Overrides ReadOnly Property HashCacheKey As String
            Get
                Return "ContactManagementData_Hashes"
            End Get
        End Property

        Protected Overrides Sub LoadData(ByVal sourceData As DataSet)
            ' Each list is filled from the data set table of the given name, sources first, then
            ' statuses.
            LoadData(Of ContactSourceType)(sourceData, "ContactSourceType", m_ContactSourceTypes, Nothing)
            LoadData(Of ContactStatusType)(sourceData, "ContactStatusType", m_ContactStatusTypes, Nothing)
        End Sub

        Public ReadOnly Property ContactSourceTypes() As InsCollection(Of ContactSourceType)
            Get
                Return m_ContactSourceTypes
            End Get
        End Property

        Public ReadOnly Property ContactSourceType(ByVal contactSourceTypeId As Integer) As ContactSourceType
            Get
                ' The list is read through the property; what comes back for an id with no entry
                ' is decided by ItemByKey.
                Return ContactSourceTypes.ItemByKey(Function(x) x.ContactSourceTypeId = contactSourceTypeId)
            End Get
        End Property

        Public ReadOnly Property ContactStatusTypes() As InsCollection(Of ContactStatusType)
            Get
                Return m_ContactStatusTypes
            End Get
        End Property

        Public ReadOnly Property ContactStatusType(ByVal contactStatusTypeId As Integer) As ContactStatusType
            Get
                Return ContactStatusTypes.ItemByKey(Function(x) x.ContactStatusTypeId = contactStatusTypeId)
            End Get
        End Property

    End Class

End Namespace
