' Wraps system settings built from a DataSet in a serializable data object whose settings are only
' readable from outside. Each constructor passes the DataSet to the settings object, and the
' overload taking a cache edition runs the single-argument constructor first, then stores that
' edition.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

#Region " SystemSettingsData Object "

    <Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.policyvendor.example/common/objects/1.0")> _
    Public Class SystemSettingsData

        Inherits DataObjectBase

        ''' <summary>
        ''' Serialized under the name Settings; assigned only during construction, so the property
        ''' always returns the same instance.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMember(Name:="Settings")> _
        Private _settings As SupportObjects.SystemSettingsData.SystemSettings

#Region " Constructors "

        Public Sub New(ByVal sourceData As DataSet)

            MyBase.New(0)

            _settings = New SupportObjects.SystemSettingsData.SystemSettings(sourceData)

        End Sub

        Public Sub New(ByVal sourceData As DataSet, ByVal cacheEdition As Integer)

            ' Chaining keeps settings construction in one place, and the cache edition is recorded
            ' only after the settings exist.
            Me.New(sourceData)

            m_CacheEdition = cacheEdition

        End Sub

#End Region

#Region " Properties "

        Public ReadOnly Property Settings() As SupportObjects.SystemSettingsData.SystemSettings

            Get

                Return _settings

            End Get

        End Property

#End Region

#Region " Data Cache Key "

        Public Overrides ReadOnly Property DataCacheKey() As String
            Get

                Return String.Empty

            End Get
        End Property

        Public Overrides ReadOnly Property HashCacheKey() As String
            Get

                Return String.Empty

            End Get
        End Property

#End Region

#Region " Assign values to object "

        Protected Overrides Sub LoadData(ByVal sourceData As DataSet)


        End Sub

#End Region

    End Class

#End Region

End Namespace
