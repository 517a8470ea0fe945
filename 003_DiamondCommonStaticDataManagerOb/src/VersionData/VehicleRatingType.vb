' Represents a vehicle rating type row as a version object with three integer keys: its own id, a
' category type id and a screen configuration type id. LoadObjectSpecificFromDataRow reads all
' three from the row. Each is serialized under the data member name on its field, and those names
' match the property names.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleRatingType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleRatingTypeId")> Private m_VehicleRatingTypeId As Integer
    <DataMemberAttribute(name:="CategoryTypeId")> Private m_CategoryTypeId as Integer
    <DataMemberAttribute(name:="VehicleRatingScreenConfigurationTypeId")> Private m_VehicleRatingScreenConfigurationTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' All three ids start at 0 when the object is built without a row.
    ''' </summary>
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

#Region " Properties "

    ''' <summary>
    ''' Assigns the three ids in order through their setters, and each CInt needs a non-null value.
    ''' For example, if VehicleRatingScreenConfigurationType_id is DBNull, the exception comes after
    ''' VehicleRatingTypeId and CategoryTypeId are already set, so the object is left partly loaded.
    ''' A row missing any of the three columns throws at that step.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VehicleRatingTypeId = CInt(dr("vehicleratingtype_id"))
        categoryTypeId = cint(dr("categorytype_id"))
        VehicleRatingScreenConfigurationTypeId = CInt(dr("VehicleRatingScreenConfigurationType_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vehicleratingtype_id
    ''' </summary>
    Public Property VehicleRatingTypeId() As Integer
        Get
            Return m_VehicleRatingTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleRatingTypeId = value
        End Set
    End Property

    '''<summary>
    ''' Gets or sets the CategoryTypeId
    ''' </summary>
    Public Property CategoryTypeId() As Integer
        Get
            Return m_CategoryTypeId
        End Get
        Set(ByVal value As Integer)
            m_CategoryTypeId = value
        End Set
    End Property

    '''<summary>
    ''' Gets or sets the VehicleRatingScreenConfigurationTypeId
    ''' </summary>
    Public Property VehicleRatingScreenConfigurationTypeId() As Integer
        Get
            Return m_VehicleRatingScreenConfigurationTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleRatingScreenConfigurationTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
