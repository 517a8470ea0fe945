' Defines the reply to a catastrophe save. It holds a DiamondValidation result, a success flag and
' the catastrophe id, and Response wraps it through ResponseBase under SaveCatastrophe.Response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveCatastrophe

    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation
        ''' <summary>
        ''' False is the default and is not sent. The receiver reads the missing member as False, so
        ''' the outcome it sees is the same.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Private m_ClaimCatastropheId As Integer

        Public Property DiamondValidation() As DiamondValidation
            Get
                ' On first read the getter creates and stores an empty DiamondValidation, so
                ' callers can use it without a null check. Once that object exists, it is
                ' serialized even when empty.
                If (Me.m_DiamondValidation Is Nothing) Then Me.m_DiamondValidation = New DiamondValidation
                Return Me.m_DiamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                Me.m_DiamondValidation = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public Property ClaimCatastropheId() As Integer
            Get
                Return Me.m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimCatastropheId = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveCatastrophe.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
