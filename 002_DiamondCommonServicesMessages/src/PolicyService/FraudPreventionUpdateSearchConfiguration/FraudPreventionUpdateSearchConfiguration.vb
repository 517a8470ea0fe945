' Defines the wire contract for FraudPreventionUpdateSearchConfiguration: the request pairs an
' ActionType value with one search configuration item, and the response returns a Boolean result.
' Each data class is wrapped in a message class whose wrapper element is named after the
' operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.FraudPrevention
Imports Diamond.Common.Enums.FraudPrevention

Namespace PolicyService.FraudPreventionUpdateSearchConfiguration


#Region " Message Data "
    ''' <summary>
    ''' These KnownType entries tell the serializer which concrete types it may meet in members such
    ''' as Item, so an item of a type not listed here would not be recognized when the message is
    ''' written or read.
    ''' </summary>
    <DataContract()>
	<KnownType(GetType(Configuration.CoreSearch))>
	<KnownType(GetType(Configuration.VinSearch))>
	<KnownType(GetType(Configuration.EntitySearch))>
	Public Class RequestData
        Inherits RequestDataBase

        #Region " Properties "

        ''' <summary>
        ''' An ActionTypeId equal to the enum's default (zero) value is omitted from the message,
        ''' and the receiver then sees that same default.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)>
        Private m_ActionTypeId As ActionType

        Public Property ActionTypeId() As ActionType
			Get
				Return m_ActionTypeId
			End Get
			Set(ByVal value As ActionType)
				m_ActionTypeId = value
			End Set
		End Property

        <DataMember(Name:="Item", EmitDefaultValue:=False)>
        Private m_Item As Configuration.CoreSearch

        Public Property Item As Configuration.CoreSearch
			Get
				Return m_Item
			End Get
			Set(value As Configuration.CoreSearch)
				m_Item = value
			End Set
		End Property
		#End Region

	End Class

	<DataContract()>
	<KnownType(GetType(Configuration.SearchResult))>
    Public Class ResponseData
        Inherits ResponseDataBase

        #Region " Properties "

        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean

        Public Property Result As Boolean
			Get
				Return m_Result
			End Get
			Set(value As Boolean)
				m_Result = value
			End Set
		End Property

		#End Region

    End Class
#End Region

#Region " Messages "

    <MessageContract(WrapperName:="FraudPreventionUpdateSearchConfiguration.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="FraudPreventionUpdateSearchConfiguration.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
