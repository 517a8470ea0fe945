' Request and response bodies for loading bill-to versions. The request names a bill method
' version, and the response returns a collection of BillToVersion objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace BillingService.LoadBillTo
    <DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A version id of zero is omitted and read back as zero.
		''' </summary>
		<DataMember(Name:="BillMethodVersionID", EmitDefaultValue:=False)>
		Private m_BillMethodVersionID As Integer
		Public Property BillMethodVersionID As Integer
			Get
				Return m_BillMethodVersionID
			End Get
			Set(ByVal value As Integer)
				m_BillMethodVersionID = value
			End Set
		End Property
	End Class


    ''' <summary>
    ''' Registers BillToVersion as a known type so the serializer accepts the items of the returned
    ''' collection.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(BillToVersion))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' There is no lazy creation here, unlike MiscCharges in CreateInvoice: an omitted
        ''' collection arrives as Nothing, so callers must check it before iterating. An empty
        ''' collection is still written and arrives empty.
        ''' </summary>
        <DataMember(Name:="BillToVersion", EmitDefaultValue:=False)>
        Private m_BillToVersion As InsCollection(Of BillToVersion)
        Public Property BillToVersion As InsCollection(Of BillToVersion)
            Get
                Return m_BillToVersion
            End Get
            Set
                m_BillToVersion = Value
            End Set
        End Property


        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadBillTo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadBillTo.Request")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
