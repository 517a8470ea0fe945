' Purge-by-date request data, adding an added-date filter and its check to the shared purge
' request data, plus the matching response types.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SupportService.PolicyPurgeByDate

    <DataContract()>
    Public Class RequestData
        Inherits PolicyPurge.RequestDataBase

        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
        Private m_AddedDate As Date
        Public Property AddedDate() As Date
            Get
                Return Me.m_AddedDate
            End Get
            Set(value As Date)
                Me.m_AddedDate = value
            End Set
        End Property

        ''' <summary>
        ''' Both checks run even after the base check fails, so a single call can record an
        ''' action-type error and a date error together. The result is False if either check fails.
        ''' </summary>
        Public Overrides Function Validate(ByVal diamondValidation As Objects.DiamondValidation) As Boolean
            Dim isValid As Boolean = True

            If Not MyBase.Validate(diamondValidation) Then
                isValid = False
            End If

            If Not Me.AddedDate.IsValid() Then
                diamondValidation.AddError("The specified added date value is invalid")
                isValid = False
            End If

            Return isValid
        End Function


    End Class

    <MessageContract(WrapperName:="PolicyPurgeByDate.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.SupportService.PolicyPurge.ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits PolicyPurge.ResponseDataBase
    End Class

End Namespace
