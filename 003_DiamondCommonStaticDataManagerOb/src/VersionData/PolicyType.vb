' Wraps a versioned row carrying two integers, PolicyTypeId and LobId, which the override copies
' from the row and which are serialized as named data-contract members. Construction from a
' DataRow or DataRowView goes through GenericVersionObject.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyType
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyTypeId")> _
		Private m_PolicyTypeId As Integer

		<DataMember(Name:="LobId")> _
		Private m_LobId As Integer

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
			PolicyTypeId = dr("policytype_id")
			' Both columns must be non-null; a DBNull in either makes the implicit Integer
			' conversion throw InvalidCastException.
			LobId = dr("lob_id")
		End Sub

        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyTypeId = Value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                m_LobId = Value
            End Set
        End Property

	End Class
End Namespace
