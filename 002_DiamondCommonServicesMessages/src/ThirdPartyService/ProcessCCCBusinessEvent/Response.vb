' Defines the business event response: ResponseData returns a CCCTransmission object and a flag
' for whether it was saved, and Response wraps it for the reply.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessCCCBusinessEvent

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CCCTransmission", EmitDefaultValue:=False)>
        Private m_CCCTransmission As Objects.ThirdParty.CCCTransmission

        ''' <summary>
        ''' Omitted when False, so a reply carrying False and one without the member both read
        ''' False; a Nothing transmission is likewise left out.
        ''' </summary>
        <DataMember(Name:="CCCTransmissionSavedSuccessfully", EmitDefaultValue:=False)>
        Private m_CCCTransmissionSavedSuccessfully As Boolean

        Public Property CCCTransmission As Objects.ThirdParty.CCCTransmission
            Get
                Return m_CCCTransmission
            End Get
            Set(ByVal value As Objects.ThirdParty.CCCTransmission)
                m_CCCTransmission = value
            End Set
        End Property

        Public Property CCCTransmissionSavedSuccessfully As Boolean
            Get
                Return m_CCCTransmissionSavedSuccessfully
            End Get
            Set(ByVal value As Boolean)
                m_CCCTransmissionSavedSuccessfully = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessCCCBusinessEvent.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
