' Defines the reply to removing another carrier from an agency: ResponseData holds one Boolean
' outcome under the wire name DeleteOtherCarrierFromAgency, and Response wraps it.
Imports System.Runtime.Serialization

Namespace AdministrationService.DeleteOtherCarrierFromAgency

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never emitted, so an absent element reads back as False.
        ''' </summary>
        <DataMember(Name:="DeleteOtherCarrierFromAgency", EmitDefaultValue:=False)> _
        Private m_DeleteOtherCarrierFromAgency As Boolean

        Public Property DeleteOtherCarrierFromAgency() As Boolean
            Get
                Return Me.m_DeleteOtherCarrierFromAgency
            End Get
            Set(ByVal value As Boolean)
                Me.m_DeleteOtherCarrierFromAgency = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteOtherCarrierFromAgency.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
