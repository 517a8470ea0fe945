' Defines the message a client sends to delete a catastrophe. RequestData carries the catastrophe
' id, and Request wraps it through RequestBase under the wrapper name DeleteCatastrophe.Request.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.DeleteCatastrophe

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so an id of 0 is left out of the message and reads back as 0 on
        ''' the receiving side.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Private m_ClaimCatastropheId As Integer

        Public Property ClaimCatastropheId() As Integer
            Get
                Return Me.m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimCatastropheId = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteCatastrophe.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
