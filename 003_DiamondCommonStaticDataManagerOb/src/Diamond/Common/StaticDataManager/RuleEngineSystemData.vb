Imports System.Runtime.Serialization

Namespace Global.Diamond.Common.StaticDataManager.Composer

    ''' <summary>
    ''' The system data that the composer's rule engine loads: the SystemData lists, read from the
    ''' data set in the same way, and cached under its own key.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RuleEngineSystemData
        Inherits SystemData

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal sourceData As DataSet, ByVal userTypeId As Integer, ByVal cacheEdition As Integer)
            MyBase.New(sourceData, userTypeId, cacheEdition)
        End Sub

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

    End Class

End Namespace
