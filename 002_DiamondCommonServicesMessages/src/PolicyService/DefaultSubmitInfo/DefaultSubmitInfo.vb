' Defines the wire messages for a default-submit-info call. Request wraps RequestData, which
' carries a policy Image and a VersionId, and Response wraps ResponseData, which returns an Image
' and a Success flag. The wrapper classes only name their wrapper elements and bind the generic
' request and response bases to these data types. The data classes expose their private fields
' through plain properties. Every data member sets EmitDefaultValue to False, so Nothing, zero and
' False values are left out of the message and come back as the type's default on the receiving
' side.
Namespace PolicyService.DefaultSubmitInfo
    ''' <summary>
    ''' The KnownType entry adds Enums.TransType to the types the serializer accepts while reading
    ''' or writing this contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(Enums.TransType))> _
    Public Class RequestData
        Inherits Messages.RequestDataBase

        Public Sub New()

        End Sub

        <System.Runtime.Serialization.DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Objects.Policy.Image

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

        ''' <summary>
        ''' A VersionId of 0 is not written, so the receiver cannot tell an explicit 0 from a value
        ''' that was never set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

    End Class
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        Public Sub New()

        End Sub

        <System.Runtime.Serialization.DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Objects.Policy.Image

        Public Property Image() As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_Image = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="DefaultSubmitInfo.Request")> _
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="DefaultSubmitInfo.Response")> _
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class
End Namespace
