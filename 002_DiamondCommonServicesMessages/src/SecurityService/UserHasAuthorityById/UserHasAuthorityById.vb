' Carries a company id, a user id, a group and authority name, an amount and two Boolean options
' to the UserHasAuthorityById operation, and returns one HasAuthority flag. Every request member
' omits its default value. Group and Authority also go through callbacks: blank text is nulled
' before writing so it is left out, and Nothing becomes an empty string after writing on the
' sender and after reading on the receiver. Neither string field is therefore Nothing once a
' serialization pass is over.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.UserHasAuthorityById
    ''' <summary>
    ''' The request body. Its numeric and Boolean members need no callbacks, because an omitted
    ''' value reads back as the same default that caused it to be omitted.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Used by the sec application
        ''' </summary>
        ''' <remarks>Provided by the Diamond.Common.Data.Sec.Constants enumerator</remarks>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Integer

        ''' <summary>
        ''' A UsersId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        <DataMember(Name:="Group", EmitDefaultValue:=False)> _
        Private m_Group As String

        <DataMember(Name:="Authority", EmitDefaultValue:=False)> _
        Private m_Authority As String

        ''' <summary>
        ''' Amount has no initializer and EmitDefaultValue False, so an unset Amount is 0.0. It is
        ''' left out of the message and is read back as 0.0.
        ''' </summary>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Private m_Amount As Double

        ''' <summary>
        ''' False is omitted and reads back as False. ForComposer below behaves the same way.
        ''' </summary>
        <DataMember(Name:="ReturnUnauthorizedMessage", EmitDefaultValue:=False)> _
        Private m_ReturnUnauthorizedMessage As Boolean

        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean

        Public Property CompanyId() As Integer
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
            Get
                Return m_CompanyId
            End Get
        End Property

        Public Property UsersId() As Integer
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
            Get
                Return m_UsersId
            End Get
        End Property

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

#Region "Data Contract Serialization Adjustments"


        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' For example, an Authority of "   " becomes Nothing here, so no Authority element is
            ' emitted. Group is handled identically.
            If String.IsNullOrWhiteSpace(m_Group) Then m_Group = Nothing
            If String.IsNullOrWhiteSpace(m_Authority) Then m_Authority = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs after writing, so the sender's Group and Authority hold empty strings rather
            ' than Nothing. Whitespace that was nulled is not restored.
            If m_Group Is Nothing Then m_Group = String.Empty
            If m_Authority Is Nothing Then m_Authority = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs after reading, so a Group or Authority absent from the message arrives as an
            ' empty string.
            If m_Group Is Nothing Then m_Group = String.Empty
            If m_Authority Is Nothing Then m_Authority = String.Empty
        End Sub

#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False answer is omitted and reads back as False, the Boolean default.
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

    <MessageContract(WrapperName:="UserHasAuthorityById.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UserHasAuthorityById.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
