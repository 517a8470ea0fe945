' Wraps a city limits type record as a versioned static-data object whose only value of its own is
' its id. The id is loaded from the CityLimitsType_Id column and serialized under the contract
' name CityLimitsType.
Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CityLimitsType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The wire name lacks the Id suffix that the property carries. The serializer uses this
        ''' field and this name, not the property.
        ''' </summary>
        <DataMember(Name:="CityLimitsType")> Private m_CityLimitsType As Int32

#Region "Public Constructors..."
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CityLimitsTypeId = dr("CityLimitsType_Id")
        End Sub

#Region "Properties"

        Public Property CityLimitsTypeId As Int32
            Get
                Return m_CityLimitsType
            End Get
            Set(ByVal value As Int32)
                m_CityLimitsType = value
            End Set
        End Property

#End Region

    End Class

End Namespace
