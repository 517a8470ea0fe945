' Defines the request and response messages for validating a loss notice property appraisal. The
' request carries the appraisal and the save attempt, and the response returns one success flag.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.LossNotice

#End Region

Namespace ClaimsService.ValidateLossNoticePropertyAppraisal

#Region " Abstract Messages "

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, an enum value whose underlying number is zero is not
        ''' written. The receiver then keeps the field's default, which is also zero.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Private m_SaveAttempt As Enums.Claims.SaveAttempt

        <DataMember(Name:="LnPropertyAppraisal", EmitDefaultValue:=False)> _
        Private m_LnPropertyAppraisal As LnPropertyAppraisal

        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        Public Property LnPropertyAppraisal() As LnPropertyAppraisal
            Get
                Return m_LnPropertyAppraisal
            End Get
            Set(ByVal value As LnPropertyAppraisal)
                m_LnPropertyAppraisal = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is left out of the message and read back as False, so an absent member reads as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

#End Region

#Region " Actual Messages "

    ''' <summary>
    ''' Request and Response only bind RequestData and ResponseData to the generic base messages
    ''' under the named wrappers.
    ''' </summary>
    <MessageContract(WrapperName:="ValidateLossNoticePropertyAppraisal.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ValidateLossNoticePropertyAppraisal.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
