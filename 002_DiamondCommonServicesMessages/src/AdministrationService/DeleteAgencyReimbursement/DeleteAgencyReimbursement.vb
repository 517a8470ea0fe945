' Defines the request and response messages for deleting an agency reimbursement by its integer
' identifier. The response reports the outcome as a single Boolean.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.DeleteAgencyReimbursement
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An identifier of 0 is left out of the message, so the receiver reads 0 whether it was
        ''' sent or not.
        ''' </summary>
        <DataMember(Name:="AgencyReimbursementId", EmitDefaultValue:=False)> _
        Private m_AgencyReimbursementId As Integer

        Public Property AgencyReimbursementId() As Integer
            Get
                Return m_AgencyReimbursementId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyReimbursementId = Value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not serialized, and an absent element deserializes to False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The wrapper names tie these message classes to the DeleteAgencyReimbursement request and
    ''' response elements.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteAgencyReimbursement.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteAgencyReimbursement.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
