' Defines the payloads for loading the list of outside auditors. ResponseData returns a collection
' of OutsideAuditorListData together with a Success flag.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.LoadOutsideAuditorList
	''' <summary>
	''' Adds nothing to RequestDataBase, so the request carries only what that base class
	''' serializes.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Data Members "

#End Region

#Region " Public Properties "

#End Region

	End Class

	''' <summary>
	''' Unlike the inspection and filing responses, this getter for OutsideAuditors is not lazy. It
	''' returns Nothing until the list is set, or when the list was omitted from the message.
	''' </summary>
	<DataContract(), KnownType(GetType(OutsideAuditorListData))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Private Data Members "
		<DataMember(Name:="OutsideAuditors", EmitDefaultValue:=False)>
		Private m_OutsideAuditors As InsCollection(Of OutsideAuditorListData)

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region

#Region " Public Properties "

		Public Property OutsideAuditors() As InsCollection(Of OutsideAuditorListData)
			Get
				Return m_OutsideAuditors
			End Get
			Set(value As InsCollection(Of OutsideAuditorListData))
				m_OutsideAuditors = value
			End Set
		End Property

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' These serialization callbacks are empty and run without effect.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
		End Sub

#End Region

	End Class

End Namespace
