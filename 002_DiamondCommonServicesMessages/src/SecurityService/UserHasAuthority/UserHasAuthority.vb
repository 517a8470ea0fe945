' Carries a group and authority name, an amount, two Boolean options and a company id to the
' UserHasAuthority operation, and returns one HasAuthority flag. Group and Authority use string
' callbacks. Before writing, blank text becomes Nothing so it is omitted. After writing and after
' reading, Nothing becomes an empty string. Amount differs from every other member because it is
' always written, so its starting value of -2 travels even when a caller never sets it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.UserHasAuthority
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Group", EmitDefaultValue:=False)> _
        Private m_Group As String

        <DataMember(Name:="Authority", EmitDefaultValue:=False)> _
        Private m_Authority As String

        ''' <summary>
        ''' EmitDefaultValue True keeps Amount in every message, including 0.0. A
        ''' DataContractSerializer does not run field initializers when it builds the received
        ''' object, so an absent element would read as 0, not -2. Because the element is always
        ''' written, an unset Amount arrives as -2.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=True)> _
        Private m_Amount As Double = -2R

        ''' <summary>
        ''' False is omitted and reads back as False. The same holds for ForComposer below.
        ''' </summary>
        <DataMember(Name:="ReturnUnauthorizedMessage", EmitDefaultValue:=False)> _
        Private m_ReturnUnauthorizedMessage As Boolean

        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean

        ''' <summary>
        ''' A CompanyId of 0 is left out and reads back as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Integer

        Public Property Group() As String
            Set(ByVal Value As String)
                m_Group = Value
            End Set
            Get
                Return m_Group
            End Get
        End Property

        Public Property Authority() As String
            Set(ByVal Value As String)
                m_Authority = Value
            End Set
            Get
                Return m_Authority
            End Get
        End Property

        Public Property Amount() As Double
            Set(ByVal Value As Double)
                m_Amount = Value
            End Set
            Get
                Return m_Amount
            End Get
        End Property

        Public Property ReturnUnauthorizedMessage() As Boolean
            Set(ByVal Value As Boolean)
                m_ReturnUnauthorizedMessage = Value
            End Set
            Get
                Return m_ReturnUnauthorizedMessage
            End Get
        End Property

        Public Property ForComposer() As Boolean
            Set(ByVal Value As Boolean)
                m_ForComposer = Value
            End Set
            Get
                Return m_ForComposer
            End Get
        End Property

        Public Property CompanyId() As Integer
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
            Get
                Return m_CompanyId
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' For example, a Group of " " becomes Nothing and no Group element is sent. Authority
            ' follows the same rule.
            If String.IsNullOrWhiteSpace(m_Group) Then m_Group = Nothing
            If String.IsNullOrWhiteSpace(m_Authority) Then m_Authority = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The sender's copy holds an empty string after writing, so whitespace input is now
            ' "".
            If m_Group Is Nothing Then m_Group = String.Empty
            If m_Authority Is Nothing Then m_Authority = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On the receiving side, an absent Group or Authority element becomes an empty string
            ' instead of Nothing.
            If m_Group Is Nothing Then m_Group = String.Empty
            If m_Authority Is Nothing Then m_Authority = String.Empty
        End Sub

#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False answer is not written, and the receiver reads False by default.
        ''' </summary>
        <DataMember(Name:="HasAuthority", EmitDefaultValue:=False)> _
        Private m_HasAuthority As Boolean

        Public Property HasAuthority() As Boolean
            Set(ByVal Value As Boolean)
                m_HasAuthority = Value
            End Set
            Get
                Return m_HasAuthority
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="UserHasAuthority.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UserHasAuthority.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
