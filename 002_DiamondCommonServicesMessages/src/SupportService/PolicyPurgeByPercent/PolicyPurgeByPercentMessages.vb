' Purge-by-percent messages: the request data adds a percent to the shared purge fields, and the
' request's Validate clears earlier errors and delegates to it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SupportService.PolicyPurgeByPercent

    <DataContract()>
    Public Class RequestData
        Inherits PolicyPurge.RequestDataBase

        <DataMember(Name:="Percent", EmitDefaultValue:=False)>
        Private m_Percent As Byte
        Public Property Percent() As Byte
            Get
                Return Me.m_Percent
            End Get
            Set(value As Byte)
                Me.m_Percent = value
            End Set
        End Property

        Public Overrides Function Validate(ByVal diamondValidation As Objects.DiamondValidation) As Boolean
            Dim isValid As Boolean = True

            If Not MyBase.Validate(diamondValidation) Then
                isValid = False
            End If

            ' Percent is a Byte, so it cannot be negative. A value of 0 adds the first error, 101
            ' through 255 add the second, and 1 through 100 pass; for example, 150 fails and 100
            ' passes.
            Select Case Me.Percent
                Case Is = 0
                    diamondValidation.AddError("The percent value must be greater than zero")
                    isValid = False
                Case Is > 100
                    diamondValidation.AddError("The percent value must be less than 100%")
                    isValid = False
            End Select

            Return isValid
        End Function
    End Class

    <MessageContract(WrapperName:="PolicyPurgeByPercent.Request")>
    Public Class Request
        Inherits PolicyPurge.RequestBase(Of RequestData)

        ''' <summary>
        ''' Clearing first keeps errors from an earlier call from piling up. If RequestData is
        ''' Nothing, ret keeps its default of False and no error message is added, so the caller
        ''' sees a failure with an empty error list.
        ''' </summary>
        Public Overrides Function Validate() As Boolean
            Me.DiamondValidation.Clear()
            Dim ret As Boolean

            If Me.RequestData IsNot Nothing Then
                ret = Me.RequestData.Validate(Me.DiamondValidation)
            End If

            Return ret
        End Function
    End Class


    <MessageContract(WrapperName:="PolicyPurgeByPercent.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.ResponseDataBase
    End Class

End Namespace
