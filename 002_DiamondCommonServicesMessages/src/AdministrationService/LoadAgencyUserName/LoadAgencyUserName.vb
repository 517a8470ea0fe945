Namespace AdministrationService.LoadAgencyUserName

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both IDs are Long. A value of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UserID", EmitDefaultValue:=False)> _
        Private m_UserID As Long
        ''' <summary>
        ''' Get and Set pass straight through, so any Long, including a negative one, is sent as
        ''' given.
        ''' </summary>
        Public Property UserID() As Long
            Get
                Return m_UserID
            End Get
            Set(value As Long)
                m_UserID = value
            End Set
        End Property

        ''' <summary>
        ''' Same omission rule as UserID: leaving UserCategoryID unset and setting it to 0 produce
        ''' the same message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UserCategoryID", EmitDefaultValue:=False)> _
        Private m_UserCategoryID As Long
        Public Property UserCategoryID() As Long
            Get
                Return m_UserCategoryID
            End Get
            Set(value As Long)
                m_UserCategoryID = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers Common.Objects.Name, the element type of the collection below, so Name
    ''' instances in the graph can be resolved when the response is read.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(), _
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Name))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Sent under the element name LoadAgencyUserName, not UserEmployeeLink. There is no
        ''' initializer, so this is Nothing when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LoadAgencyUserName", EmitDefaultValue:=False)> _
        Private m_UserEmployeeLink As Common.Objects.InsCollection(Of Common.Objects.Name)
        ''' <summary>
        ''' The wire name comes from the DataMember on the field. Renaming this property or its
        ''' field leaves the message unchanged, but changing the Name argument does not.
        ''' </summary>
        Public Property UserEmployeeLink As Common.Objects.InsCollection(Of Common.Objects.Name)
            Get
                Return m_UserEmployeeLink
            End Get
            Set(value As Common.Objects.InsCollection(Of Common.Objects.Name))
                m_UserEmployeeLink = value
            End Set
        End Property

        ''' <summary>
        ''' DataContractSerializer calls this before writing. The hook needs exactly one
        ''' StreamingContext parameter and may be Friend.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after reading. The empty body leaves an absent collection as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper text LoadAgencyUserName.Request must match on both sides of the call.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadAgencyUserName.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Pairs with the request above. The response body is a ResponseData under the wrapper
    ''' LoadAgencyUserName.Response.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadAgencyUserName.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
