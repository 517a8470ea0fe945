' Returns the appraiser list and a success flag for LoadAppraiserList; the KnownType attribute
' registers AppraiserListData so the serializer accepts it as collection items.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAppraiserList
	<DataContract()> _
<KnownType(GetType(AppraiserListData))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The list is not created on demand: when it is Nothing it is left out of the message and
		''' the getter returns Nothing, so callers must check before iterating.
		''' </summary>
		<DataMember(Name:="Appraisers", EmitDefaultValue:=False)> Private m_Appraisers As Common.Objects.InsCollection(Of AppraiserListData)

		''' <summary>
		''' A False Success is not emitted; the receiver still reads False because that is the field
		''' default.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

		''' <summary>
		''' Gets or sets the Claim Appraiser list data.
		''' </summary>
		Public Property Appraisers() As Common.Objects.InsCollection(Of AppraiserListData)
			Get
				Return m_Appraisers
			End Get
			Set(ByVal value As Common.Objects.InsCollection(Of AppraiserListData))
				m_Appraisers = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets if the data was successfully retrieved
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
		<System.Runtime.Serialization.OnSerializing()> _
				Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class
End Namespace
