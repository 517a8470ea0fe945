' Defines the messages for LoadPolicyDetail: the request names a policy by id and image number,
' and the response returns one Diamond Policy Image, registered with the serializer through
' KnownType. Request and Response bind these data classes to the shared generic bases under the
' LoadPolicyDetail wrapper names.
Imports System.Runtime.Serialization

Namespace PolicyService.LoadPolicyDetail

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Objects.Policy.Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer gives a newly constructed response an empty Image.
        ''' DataContractSerializer does not run field initializers when it creates the object, so an
        ''' omitted PolicyImage deserializes as Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_Image As New Objects.Policy.Image

        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(value As Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyDetail.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadPolicyDetail.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
