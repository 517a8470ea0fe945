Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class VehicleLocationType
		Inherits GenericDescriptionSystemObject

#Region "Declarations"

		''' <summary>
		''' The serialized member name comes from this Name, so renaming the field alone keeps the
		''' data contract intact.
		''' </summary>
		<DataMember(Name:="VehicleLocationTypeId")> _
				Private m_VehicleLocationTypeId As Integer

#End Region

#Region "Class Constructors"

		''' <summary>
        ''' ctor: constructor for the VehicleLocationType class
		''' </summary>
		''' <remarks>A default constructor for the VehicleLocationType class.</remarks>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
        ''' ctor: constructor for the VehicleLocationType class which takes a data row
		''' </summary>
		''' <remarks>A constructor for the VehicleLocationType class that creates and populates the object based on the passed Data Row.</remarks>
		Public Sub New(ByVal drv As DataRowView)
			' drv.Row is read before the base constructor runs, so passing Nothing throws
			' NullReferenceException.
			MyBase.new(drv.Row)
		End Sub

		''' <summary>
        ''' ctor: constructor for the VehicleLocationType class
		''' </summary>
		''' <remarks>A constructor for the VehicleLocationType class that creates and populates the object based on the passed Data Row.</remarks>
		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Inherited Functions"


		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
					' A null vehiclelocationtype_id throws InvalidCastException. No default id is
					' substituted.
					Me.VehicleLocationTypeId = CType(dr("vehiclelocationtype_id"), Integer)
		End Sub

#End Region

#Region "Class Properties"


		Public Property VehicleLocationTypeId() As Integer
			Get
				Return Me.m_VehicleLocationTypeId
			End Get
			Set(ByVal Value As Integer)
				Me.m_VehicleLocationTypeId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
