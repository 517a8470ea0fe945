' Returns the save outcome as Result, not under the Success name used by the other responses, plus
' a HasFormsToSign flag. Response wraps them as SaveClaimPrintDistribution.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.SaveClaimPrintDistribution

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean
        Public Property Result() As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted, so a response without this member reads as False, exactly like one
        ''' where it was set to False.
        ''' </summary>
        <DataMember(Name:="HasFormsToSign", EmitDefaultValue:=False)> _
        Protected m_HasFormsToSign As Boolean
        Public Property HasFormsToSign() As Boolean
            Get
                Return m_HasFormsToSign
            End Get
            Set(ByVal value As Boolean)
                m_HasFormsToSign = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="SaveClaimPrintDistribution.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
