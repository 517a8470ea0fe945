' Holds a versioned lookup row identified by the integer PowerTypeId, which the override reads
' from the row and which is serialized as a named data-contract member.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PowerType
		Inherits GenericVersionObject

		<DataMember(Name:="PowerTypeId")> _
		Private m_PowerTypeId As Integer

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
			' The implicit conversion from Object throws InvalidCastException on DBNull and
			' OverflowException on a value outside Integer range.
			PowerTypeId = dr("powertype_id")
		End Sub

        Public Property PowerTypeId() As Integer
            Get
                Return m_PowerTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PowerTypeId = Value
            End Set
        End Property
		
	End Class
End Namespace
