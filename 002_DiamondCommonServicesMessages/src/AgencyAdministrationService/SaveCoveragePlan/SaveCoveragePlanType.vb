' Saves one agency coverage plan and reports success. The request carries a single
' AgencyCoveragePlan object and the response a Boolean. Both payloads are data contracts
' serialized by field, and the message classes bind them to the generic bases under
' SaveCoveragePlan wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.BaseMessages
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.SaveCoveragePlan
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing plan is omitted from the message and arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyCoveragePlan", EmitDefaultValue:=False)>
        Private m_AgencyCoveragePlan As AgencyCoveragePlan

        Public Property AgencyCoveragePlan() As AgencyCoveragePlan
            Get
                Return m_AgencyCoveragePlan
            End Get
            Set(ByVal value As AgencyCoveragePlan)
                m_AgencyCoveragePlan = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' response data that will be placed the <see cref="Response.Payload"/>
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' False is never written; a missing member is read back as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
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
    ''' The wrapper name must match the one the service expects for this operation.
    ''' </summary>
    <MessageContract(WrapperName:="SaveCoveragePlan.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveCoveragePlan.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
