' Defines the wire messages for deleting one claim initial reserve. The caller puts the reserve id
' in RequestData, which travels wrapped as DeleteInitialReserve.Request, and the reply's
' ResponseData travels inside DeleteInitialReserve.Response. Both data classes are data contracts,
' so only members marked DataMember cross the wire. Each member is left out of the message when it
' holds its type's default value.
Namespace ClaimsService.DeleteInitialReserve

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent under the element name ClaimInitialReserveId. Because EmitDefaultValue is False, an
        ''' id of 0 is not written at all, and the receiver reads it back as 0 anyway.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimInitialReserveId", EmitDefaultValue:=False)>
        Protected m_ClaimInitialReserveId As Integer

        Public Property ClaimInitialReserveId As Integer
            Get
                Return m_ClaimInitialReserveId
            End Get
            Set(ByVal value As Integer)
                ' Assigns through the inherited SetFieldValue instead of a plain assignment, so
                ' whatever that base method does on a change also applies to this id.
                SetFieldValue(m_ClaimInitialReserveId, value, "ClaimInitialReserveId", True)
            End Set
        End Property


        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub


        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted from the message, so a receiver cannot tell an explicit False
        ''' from a missing element; both read as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DeleteSuccess", EmitDefaultValue:=False)>
        Private m_DeleteSuccess As Boolean

        Public Property DeleteSuccess As Boolean
            Get
                Return m_DeleteSuccess
            End Get
            Set(ByVal value As Boolean)
                m_DeleteSuccess = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteInitialReserve.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteInitialReserve.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
