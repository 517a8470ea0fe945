' Declares only the request data for LoadCustomerAndPaymentProfiles: a client id and a policy id,
' held in private fields named ClientId and PolicyId on the wire.
Imports System.Runtime.Serialization

Namespace CreditCardService.LoadCustomerAndPaymentProfiles
	''' <summary>
	''' RequestData for LoadCustomerAndPaymentProfiles
	''' </summary>
	<DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                m_ClientId = value
            End Set
        End Property
        ''' <summary>
        ''' Zero ids are omitted; for example, ClientId 12 with PolicyId 0 sends only ClientId, and
        ''' the reader gets PolicyId back as 0.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' These are empty hooks that the serializer calls around each write and after each read.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

End Namespace
