' Sends a state id and a date range to GenerateRepairShopPaymentReport. The three serialization
' hooks have empty bodies, so the fields travel as the properties set them.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GenerateRepairShopPaymentReport
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' 0 is the Integer default and EmitDefaultValue is off, so a StateId of 0 is not written
		''' to the message.
		''' </summary>
		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
		Private m_StateId As Integer = Nothing
        ''' <summary>
        ''' Date = Nothing is Date.MinValue, so an unset StartDate is left out of the message and
        ''' deserializes as Date.MinValue.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Private m_StartDate As Date = Nothing
        ''' <summary>
        ''' EndDate follows the same rule: Date.MinValue is not sent, and the receiver sees
        ''' Date.MinValue when the member is absent.
        ''' </summary>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As Date = Nothing

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Called during serialization, before the object's field values are serialized. 
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="GenerateRepairShopPaymentReport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


End Namespace
