' Gives VersionData fixed, empty data and hash cache keys by overriding both key properties
' inherited from DataObjectBase.
Imports Diamond.Common.StaticDataManager.Objects
Imports Microsoft.Practices.EnterpriseLibrary.Caching

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Public Properties "

        Public Overrides ReadOnly Property DataCacheKey As String
            Get
                Return String.Empty
            End Get
        End Property

        ''' <summary>
        ''' Returns the same empty value as DataCacheKey, so both keys are equal for every
        ''' VersionData instance.
        ''' </summary>
        Public Overrides ReadOnly Property HashCacheKey As String
            Get
                Return String.Empty
            End Get
        End Property

#End Region

    End Class
End Namespace
