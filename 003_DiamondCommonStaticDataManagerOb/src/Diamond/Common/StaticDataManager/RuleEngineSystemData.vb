Imports System.Runtime.Serialization

Namespace Global.Diamond.Common.StaticDataManager.Composer

    ''' <summary>
    ''' The system data that the composer's rule engine loads: a SystemData read from the same
    ''' data set, cached under its own key.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleEngineSystemData
        Inherits DataObjectBase

        <DataMember(Name:="SystemData")>
        Private m_SystemData As SystemData

        Public Sub New()
            MyBase.New(0)
        End Sub

        Public Sub New(ByVal sourceData As DataSet, ByVal userTypeId As Integer, ByVal cacheEdition As Integer)
            MyBase.New(userTypeId)
            m_SystemData = New SystemData(sourceData, userTypeId, cacheEdition)
            m_CacheEdition = cacheEdition
        End Sub

        Public ReadOnly Property SystemData() As SystemData
            Get
                Return m_SystemData
            End Get
        End Property

        Public Overrides ReadOnly Property DataCacheKey As String
            Get
                Return "RuleEngineSystemData"
            End Get
        End Property

        Public Overrides ReadOnly Property HashCacheKey As String
            Get
                Return "RuleEngineSystemData_Hashes"
            End Get
        End Property

        ''' <summary>
        ''' The lists are read by the SystemData built in the constructor.
        ''' </summary>
        Protected Overrides Sub LoadData(ByVal sourceData As DataSet)
            m_SystemData = New SystemData(sourceData, UserTypeId, m_CacheEdition)
        End Sub

    End Class

End Namespace
