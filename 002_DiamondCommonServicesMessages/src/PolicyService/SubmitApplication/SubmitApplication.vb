' Defines the messages for submitting an application. RequestData carries the policy Image to
' submit, a SubmitVersion, ApplyCash receipt data and a set of Boolean switches. ResponseData
' reports Success, Submitted and Rated flags, a policy id, an image number and an Image. The
' Request and Response wrappers only name the wrapper elements and bind the generic bases to these
' data types. The Image and ApplyCash members have no lazy defaults, so unset ones stay Nothing
' and callers must check them. With EmitDefaultValue set to False on every member, a False switch
' or a zero id is never written, and the receiver falls back to the same default.
Namespace PolicyService.SubmitApplication
#Region "Request Class"
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits Messages.RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Objects.Policy.Image

        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="SubmitVersion", EmitDefaultValue:=False)> _
        Private m_SubmitVersion As Objects.Transactions.SubmitVersion

        ''' <summary>
        ''' SubmitVersion is written only when it differs from its type's default value, so on the
        ''' receiving side that default cannot be told apart from an unset value.
        ''' </summary>
        Public Property SubmitVersion() As Objects.Transactions.SubmitVersion
            Get
                Return m_SubmitVersion
            End Get
            Set(ByVal value As Objects.Transactions.SubmitVersion)
                m_SubmitVersion = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ReceiptData", EmitDefaultValue:=False)> _
        Private m_ReceiptData As Objects.Billing.ApplyCash

        ''' <summary>
        ''' ReceiptData has no lazy default: an unset receipt stays Nothing and is not written.
        ''' </summary>
        Public Property ReceiptData() As Objects.Billing.ApplyCash
            Get
                Return m_ReceiptData
            End Get
            Set(ByVal value As Objects.Billing.ApplyCash)
                m_ReceiptData = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)>
        Private m_AlreadyValidated As Boolean

        ''' <summary>
        ''' Because False is not emitted, a receiver sees AlreadyValidated as True only when the
        ''' sender set it. A sender that leaves it unset produces False on the receiver.
        ''' </summary>
        Public Property AlreadyValidated() As Boolean
            Get
                Return m_AlreadyValidated
            End Get
            Set(ByVal value As Boolean)
                m_AlreadyValidated = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="UseAsDefaultForFirstAtRiskLevel", EmitDefaultValue:=False)> _
        Private m_UseAsDefaultForFirstAtRiskLevel As Boolean

        Public Property UseAsDefaultForFirstAtRiskLevel() As Boolean
            Get
                Return m_UseAsDefaultForFirstAtRiskLevel
            End Get
            Set(ByVal value As Boolean)
                m_UseAsDefaultForFirstAtRiskLevel = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ShouldClearAndDefault", EmitDefaultValue:=False)> _
        Private m_ShouldClearAndDefault As Boolean

        Public Property ShouldClearAndDefault() As Boolean
            Get
                Return m_ShouldClearAndDefault
            End Get
            Set(ByVal value As Boolean)
                m_ShouldClearAndDefault = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is the lowercase isQuote, while the property is IsQuote. Data contract
        ''' member names are case-sensitive, so any other party must use isQuote exactly.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="isQuote", EmitDefaultValue:=False)> _
        Private m_IsQuote As Boolean

        Public Property IsQuote() As Boolean
            Get
                Return m_IsQuote
            End Get
            Set(ByVal value As Boolean)
                m_IsQuote = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Rate", EmitDefaultValue:=False)> _
        Private m_Rate As Boolean

        ''' <summary>
        ''' Rate, like the other switches, travels only when True; an omitted value deserializes as
        ''' False.
        ''' </summary>
        Public Property Rate() As Boolean
            Get
                Return m_Rate
            End Get
            Set(ByVal value As Boolean)
                m_Rate = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ReturnImage", EmitDefaultValue:=False)> _
        Private m_ReturnImage As Boolean

        Public Property ReturnImage() As Boolean
            Get
                Return m_ReturnImage
            End Get
            Set(ByVal value As Boolean)
                m_ReturnImage = value
            End Set
        End Property

    End Class
#End Region
#Region "Response Class"
    ''' <summary>
    ''' The response flags all default to False, so only True outcomes are actually written. A reply
    ''' that emits none of them reads as Success, Submitted and Rated all False.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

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

        <System.Runtime.Serialization.DataMember(Name:="Submitted", EmitDefaultValue:=False)> _
        Private m_Submitted As Boolean

        Public Property Submitted() As Boolean
            Get
                Return m_Submitted
            End Get
            Set(ByVal value As Boolean)
                m_Submitted = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Rated", EmitDefaultValue:=False)> _
        Private m_Rated As Boolean

        Public Property Rated() As Boolean
            Get
                Return m_Rated
            End Get
            Set(ByVal value As Boolean)
                m_Rated = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the name PolicyID although the property is PolicyId, so other parties
        ''' must match that wire name exactly.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PolicyID", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Image is carried separately from PolicyImageNum and PolicyId. With no default, it is
        ''' Nothing and left out whenever the sender does not set it.
        ''' </summary>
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

    End Class
#End Region
#Region "Request/Response Wrapper Class"
    ''' <summary>
    ''' WrapperName fixes the wrapping element as SubmitApplication.Request, and inheriting
    ''' RequestBase of RequestData ties the message body to the contract above.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SubmitApplication.Request")> _
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SubmitApplication.Response")> _
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class
#End Region
End Namespace
