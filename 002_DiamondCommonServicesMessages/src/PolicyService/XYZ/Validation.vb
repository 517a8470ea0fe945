' Carries a single ApplyCash object in an XYZ request and returns a Success flag in the response.
' The wrappers only name the wrapper elements and bind the generic bases to these data types.
Namespace PolicyService.XYZ
    ''' <summary>
    ''' The KnownType entry registers ApplyCash, the same type the ApplyCash member declares, with
    ''' the serializer for this contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <System.Runtime.Serialization.KnownType(GetType(Objects.Billing.ApplyCash))> _
    Public Class RequestData
        Inherits Messages.RequestDataBase
        Public Sub New()
        End Sub
        <System.Runtime.Serialization.DataMember(Name:="ApplyCash", EmitDefaultValue:=False)> _
        Private m_ApplyCash As Objects.Billing.ApplyCash
        Public Property ApplyCash() As Objects.Billing.ApplyCash
            Get
                ' Reading ApplyCash creates an empty instance when the field is Nothing, so the
                ' getter never returns Nothing. The serializer reads the field, though, so an
                ' ApplyCash never touched before sending is still omitted.
                If m_ApplyCash Is Nothing Then m_ApplyCash = New Objects.Billing.ApplyCash()
                Return m_ApplyCash
            End Get
            Set(ByVal value As Objects.Billing.ApplyCash)
                m_ApplyCash = value
            End Set
        End Property

    End Class
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits Messages.ResponseDataBase
        Public Sub New()
        End Sub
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
    <System.ServiceModel.MessageContract(WrapperName:="XYZ.Request")> _
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
        Public Sub New()
        End Sub
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="XYZ.Response")> _
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
        Public Sub New()
        End Sub
    End Class
End Namespace
