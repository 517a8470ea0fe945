' Messages for loading claim records. The request adds no fields to RequestDataBase, and the
' response holds an InsCollection of Claims under the element ClaimsRecords. The response fills
' its collection in its constructor rather than in a field initializer, and it declares three
' serialization callbacks whose bodies are empty.
Namespace ClaimsService.LoadClaims
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Administration.Claims))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted from the message only when it is Nothing; an empty collection is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimsRecords", EmitDefaultValue:=False)>
        Private m_ClaimsRecords As Common.Objects.InsCollection(Of Common.Objects.Administration.Claims)

        Public Property ClaimsRecords() As Common.Objects.InsCollection(Of Common.Objects.Administration.Claims)
            Get
                Return (m_ClaimsRecords)
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Administration.Claims))
                m_ClaimsRecords = value
            End Set
        End Property

        ''' <summary>
        ''' Sets up an empty collection for code that builds the response with New. The data
        ''' contract serializer creates instances without calling this constructor, so a received
        ''' message lacking ClaimsRecords leaves the property Nothing.
        ''' </summary>
        Public Sub New()
            m_ClaimsRecords = New Common.Objects.InsCollection(Of Common.Objects.Administration.Claims)
        End Sub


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


    <System.ServiceModel.MessageContract(WrapperName:="LoadClaims.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaims.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
