' Declares the message types for the AddClaimAppraisalCCCEvent operation. Request and Response are
' thin message contracts whose wrapper names fix the element names on the wire. ResponseData
' carries a single Success flag back to the caller.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.AddClaimAppraisalCCCEvent

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' With EmitDefaultValue off, False is left out of the message entirely, and a receiver
        ''' still reads False because a missing member keeps its default.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
       Private m_Success As Boolean

#End Region

#Region "Properties"

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="AddClaimAppraisalCCCEvent.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="AddClaimAppraisalCCCEvent.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
