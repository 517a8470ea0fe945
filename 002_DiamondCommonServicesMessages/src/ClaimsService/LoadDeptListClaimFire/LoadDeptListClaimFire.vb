' Message contract that takes a fire department id and returns a list of ComboData2 items. The
' KnownType attribute lets the serializer accept ComboData2 instances inside the generic
' collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadDeptListClaimFire
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name here is "ClaimFireDeptId" with a lower-case "d", unlike the single-record
		''' load call.
		''' </summary>
		<DataMember(Name:="ClaimFireDeptId", EmitDefaultValue:=False)> Private m_ClaimFireDeptId As Long

        Public Property ClaimFireDeptId As Long
            Get
				Return m_ClaimFireDeptId
            End Get
            Set(value As Long)
                m_ClaimFireDeptId = value
            End Set
        End Property
	End Class

	<DataContract> <KnownType(GetType(ComboData2))> Public Class ResponseData
	    Inherits ResponseDataBase
        ''' <summary>
        ''' An empty list is still written, because only a Nothing collection counts as a default
        ''' value. A receiver whose message lacks the member gets Nothing, not an empty list, since
        ''' the initializer does not run on deserialization.
        ''' </summary>
        <DataMember(Name:="ClaimFireDeptList", EmitDefaultValue:=False)> Private m_ClaimFireDeptList As New InsCollection(Of ComboData2)
        Public Property ClaimFireDeptList() As InsCollection(Of ComboData2)
            Get
                Return m_ClaimFireDeptList
            End Get
            Set(ByVal Value As InsCollection(Of ComboData2))
                m_ClaimFireDeptList = Value
            End Set
        End Property
	End Class

	<MessageContract(WrapperName:="LoadDeptListClaimFire.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadDeptListClaimFire.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
