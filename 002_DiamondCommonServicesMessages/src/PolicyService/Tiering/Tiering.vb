' Carries a tiering call. RequestData identifies a policy by id and image number and also carries
' CompanyId, StateId and LobId values plus an effective date. ResponseData returns a policy Image.
' The wrappers bind the generic request and response bases to these data types and name their
' wrapper elements. No member has hooks or defaults beyond the language ones, so the receiver sees
' 0 for any id left unset and the Date default for an unset EffectiveDate.
Namespace PolicyService.Tiering
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' Each Integer id here is omitted when 0, so 0 is the only value that does not travel, and
        ''' it still arrives as 0.
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' An EffectiveDate equal to the Date default, Date.MinValue, is omitted, so the receiver
        ''' cannot tell it from a date that was never set. Any other date is written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As Date

        Public Property EffectiveDate() As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As Date)
                m_EffectiveDate = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        ''' <summary>
        ''' PolicyImage is the only response member. It stays Nothing, and is not written, if the
        ''' service sets no image.
        ''' </summary>
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="Tiering.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="Tiering.Response")> _
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class
End Namespace
