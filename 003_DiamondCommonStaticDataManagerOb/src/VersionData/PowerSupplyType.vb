' Holds a versioned lookup row identified by one integer, PowerSupplyTypeId. The row constructors
' defer to GenericVersionObject, and the override reads only powersupplytype_id.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PowerSupplyType
		Inherits GenericVersionObject
		<DataMember(Name:="PowerSupplyTypeId")> _
		Private m_PowerSupplyTypeId As Integer

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' A DBNull value here throws InvalidCastException, so every source row needs a value
			' in this column.
			PowerSupplyTypeId = dr("powersupplytype_id")
		End Sub

        Public Property PowerSupplyTypeId() As Integer
            Get
                Return m_PowerSupplyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PowerSupplyTypeId = Value
            End Set
        End Property
		
	End Class
End Namespace
