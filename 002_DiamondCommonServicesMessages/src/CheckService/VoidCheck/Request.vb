' Defines the VoidCheck messages. The request names a check by integer id, gives a CheckVoidType
' and a check number, and the response has no members of its own. The check number is sent as
' absent when blank and is restored to String.Empty by paired serialization callbacks, so after
' any serialization pass it reads as String.Empty rather than Nothing.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Enums.Checks
Imports System.Runtime.Serialization

Namespace CheckService.VoidCheck

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckId", EmitDefaultValue:=False)> Private m_CheckId As Integer
        <System.Runtime.Serialization.DataMemberAttribute(Name:="VoidType", EmitDefaultValue:=False)> Private m_VoidType As CheckVoidType
        ''' <summary>
        ''' This field has no initializer, so on a new instance CheckNumber returns Nothing until a
        ''' value is set or a serialization pass has run.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckNumber", EmitDefaultValue:=False)> Private m_CheckNumber As String

#Region " Public Properties "
        ' Public Properties
        Public Property CheckId() As Integer
            Get
                Return m_CheckId
            End Get
            Set(ByVal Value As Integer)
                m_CheckId = Value
            End Set
        End Property

        Public Property VoidType() As CheckVoidType
            Get
                Return m_VoidType
            End Get
            Set(ByVal Value As CheckVoidType)
                m_VoidType = Value
            End Set
        End Property

        Public Property CheckNumber() As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal Value As String)
                m_CheckNumber = Value
            End Set
        End Property
#End Region

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank. For example, " " becomes Nothing here, and
            ' EmitDefaultValue False then leaves the member out of the payload.
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts String.Empty back on the sender's object after writing, so a CheckNumber of " "
            ' or Nothing reads as String.Empty afterwards.
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted check number leaves the field Nothing on the receiving side, and this
            ' replaces it with String.Empty.
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
        End Sub
    End Class
#End Region

#Region " Response Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="VoidCheck.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="VoidCheck.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
