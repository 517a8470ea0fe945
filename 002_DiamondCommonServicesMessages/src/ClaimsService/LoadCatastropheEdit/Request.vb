' Defines the request for loading a catastrophe for editing. The catastrophe is identified by
' ClaimCatastropheId, and Request wraps the data through RequestBase under the wrapper name
' LoadCatastropheEdit.Request.
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastropheEdit

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so an id of 0 is not sent and the receiver reads 0.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheEdit.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
