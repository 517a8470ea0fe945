Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Vehicle info lookup type
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class VehicleInfoLookupType
        Inherits GenericDescriptionSystemObject

#Region " Declarations "

        ''' <summary>
        ''' Only the id is declared in this class, and it is serialized under this Name. Renaming
        ''' the field does not change the data contract.
        ''' </summary>
        <DataMember(Name:="VehicleInfoLookupTypeId")> _
        Private m_VehicleInfoLookupTypeId As Integer

#End Region

#Region " Class Constructors "

        ''' <summary>
        ''' ctor: constructor for the VehicleInfoLookupType class
        ''' </summary>
        ''' <remarks>A default constructor for the VehicleInfoLookupType class.</remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' ctor: constructor for the VehicleInfoLookupType class which takes a data row
        ''' </summary>
        ''' <remarks>A constructor for the VehicleInfoLookupType class that creates and populates the object based on the passed Data Row.</remarks>
        Public Sub New(ByVal drv As DataRowView)
            ' drv.Row is read before the base constructor runs, so passing Nothing throws
            ' NullReferenceException.
            MyBase.new(drv.Row)
        End Sub

        ''' <summary>
        ''' ctor: constructor for the VehicleInfoLookupType class
        ''' </summary>
        ''' <remarks>A constructor for the VehicleInfoLookupType class that creates and populates the object based on the passed Data Row.</remarks>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Inherited Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is assigned through the property. A null or non-integer
            ' vehicleinfolookuptype_id throws InvalidCastException from CType.
            VehicleInfoLookupTypeId = CType(dr("vehicleinfolookuptype_id"), Integer)
        End Sub

#End Region

#Region " Properties "

        Public Property VehicleInfoLookupTypeId() As Integer
            Get
                Return m_VehicleInfoLookupTypeId
            End Get
            Set(ByVal Value As Integer)
                m_VehicleInfoLookupTypeId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
