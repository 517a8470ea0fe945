' Defines the request for loading one catastrophe by id. RequestData holds ClaimCatastropheId, and
' Request wraps it through RequestBase under the wrapper name LoadCatastrophe.Request.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastrophe

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Name fixes the wire name, so renaming the field or property does not change the message.
        ''' An id of 0 is omitted.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastrophe.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
