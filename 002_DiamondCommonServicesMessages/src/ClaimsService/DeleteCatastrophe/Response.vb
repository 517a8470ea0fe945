' Defines the reply to a catastrophe delete. ResponseData carries a DiamondValidation result, and
' Response wraps it through ResponseBase under the wrapper name DeleteCatastrophe.Response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.DeleteCatastrophe

    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <System.Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation

        Public Property DiamondValidation() As DiamondValidation
            Get
                ' On first read the getter creates and stores an empty DiamondValidation, so
                ' callers never get Nothing. Once that object exists it is no longer a default
                ' value, so it is written to the message even when empty.
                If (Me.m_DiamondValidation Is Nothing) Then Me.m_DiamondValidation = New DiamondValidation
                Return Me.m_DiamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                Me.m_DiamondValidation = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteCatastrophe.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
