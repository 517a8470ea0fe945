' Defines the messages for saving an agency activity adjustment. The request carries one
' AgencyActivity object with an activity type id and a decimal amount; the response returns one
' OperationSuccessful flag. Request and Response wrap them in message contracts with fixed wrapper
' names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.SaveAgencyActivityAdjustment
''' <summary>
''' KnownType registers AgencyActivity with the serializer for this contract.
''' </summary>
<DataContract()> _
<KnownType(GetType(AgencyActivity))> _
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A Nothing activity is omitted from the message and stays Nothing on the receiver.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyActivity")> Private m_AgencyActivity As AgencyActivity
    Public Property AgencyActivity() As AgencyActivity
        Get
            Return m_AgencyActivity
        End Get
        Set(ByVal value As AgencyActivity)
            m_AgencyActivity = value
        End Set
    End Property

    ''' <summary>
    ''' A type id of 0 is not emitted and reads back as 0.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyActivityTypeId")> Private m_AgencyActivityTypeId As Integer
    Public Property AgencyActivityTypeId() As Integer
        Get
            Return m_AgencyActivityTypeId
        End Get
        Set(ByVal value As Integer)
            m_AgencyActivityTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' Zero is omitted; for example an Amount of 0 sends no element while -25.00 is written, and
    ''' either way the receiver gets the exact decimal.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="Amount")> Private m_Amount As Decimal
    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal value As Decimal)
            m_Amount = value
        End Set
    End Property
End Class

<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
        Get
            Return m_OperationSuccessful
        End Get
        Set(ByVal value As Boolean)
            m_OperationSuccessful = value
        End Set
    End Property
End Class

<MessageContract(WrapperName:="SaveAgencyActivityAdjustment.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="SaveAgencyActivityAdjustment.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
