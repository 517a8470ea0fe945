' Data contract holding two Int32 filters, CompanyId and LOBId, for a LoadAssignmentDisplayData
' call.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAssignmentDisplayData
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' Either value at 0 is left off the wire, and the receiver reads 0 for a missing member.
		''' </summary>
		<DataMember(Name := "CompanyId", EmitDefaultValue := False)> Private m_CompanyId As Int32
		<DataMember(Name := "LOBId", EmitDefaultValue := False)> Private m_LOBId As Int32

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property CompanyId() As Int32
			Get
				Return m_CompanyId
			End Get
			Set(ByVal Value As Int32)
				m_CompanyId = Value
			End Set
		End Property

		Public Property LOBId() As Int32
			Get
				Return m_LOBId
			End Get
			Set(ByVal Value As Int32)
				m_LOBId = Value
			End Set
		End Property

		#End Region ' Data Properties

	End Class
End Namespace
