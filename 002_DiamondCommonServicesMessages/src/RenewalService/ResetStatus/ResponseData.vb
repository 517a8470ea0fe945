' Defines the result of a status reset, a single success flag, and the Request and Response
' wrappers that pair this namespace's RequestData and ResponseData under the ResetStatus wrapper
' names.
Namespace RenewalService.ResetStatus

    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

#Region " Properties "

        ''' <summary>
        ''' A False result is not written out and arrives as False by default.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="ResetStatus.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="ResetStatus.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class


End Namespace
