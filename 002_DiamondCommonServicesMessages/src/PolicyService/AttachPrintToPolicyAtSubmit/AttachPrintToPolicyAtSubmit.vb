' Messages for attaching print output to a policy at submit time: the request carries one whole
' policy image, and the reply adds nothing beyond what its base class carries.
Namespace PolicyService.AttachPrintToPolicyAtSubmit
    <System.ServiceModel.MessageContract(WrapperName:="AttachPrintToPolicyAtSubmit.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The contract attribute sits on the private field, and Name is set so the wire element
        ''' matches the public property; a Nothing image is not written at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyImage")> _
        Private m_PolicyImage As Common.Objects.Policy.Image

        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="AttachPrintToPolicyAtSubmit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class
End Namespace
