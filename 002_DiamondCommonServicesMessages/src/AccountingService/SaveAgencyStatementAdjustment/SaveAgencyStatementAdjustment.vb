' Defines the wire messages for saving an agency statement adjustment. RequestData carries the
' agency bill activity plus two adjustment type ids, and ResponseData carries a success flag.
' Request and Response bind each payload to the generic message bases and name their wrapper
' elements. Each member is serialized from its private field with EmitDefaultValue off, so
' Nothing, zero and False values are left out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.SaveAgencyStatementAdjustment

    ''' <summary>
    ''' Registering AgencyBillActivity as a known type lets the serializer accept instances of it in
    ''' this payload's graph.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.Accounting.AgencyBillActivity))> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="AgencyBillActivity", EmitDefaultValue:=False)>
        Private m_AgencyBillActivity As Objects.Accounting.AgencyBillActivity
        Public Property AgencyBillActivity As Objects.Accounting.AgencyBillActivity
            Get
                ' Creates an empty activity on first read so callers can set its members without a
                ' null check. The serializer reads the field directly, so an activity never
                ' touched through this getter is left out of the message.
                If Me.m_AgencyBillActivity Is Nothing Then
                    Me.m_AgencyBillActivity = New Objects.Accounting.AgencyBillActivity
                End If
                Return Me.m_AgencyBillActivity
            End Get
            Set(value As Objects.Accounting.AgencyBillActivity)
                Me.m_AgencyBillActivity = value
            End Set
        End Property

        <DataMember(Name:="AgencyBillAdjustmentReasonTypeId", EmitDefaultValue:=False)>
        Private m_AgencyBillAdjustmentReasonTypeId As Int32
        Public Property AgencyBillAdjustmentReasonTypeId As Int32
            Get
                Return Me.m_AgencyBillAdjustmentReasonTypeId
            End Get
            Set(value As Int32)
                Me.m_AgencyBillAdjustmentReasonTypeId = value
            End Set
        End Property

        <DataMember(Name:="AgencyBillAdjustmentTypeId", EmitDefaultValue:=False)>
        Private m_AgencyBillAdjustmentTypeId As Int32
        Public Property AgencyBillAdjustmentTypeId As Int32
            Get
                Return Me.m_AgencyBillAdjustmentTypeId
            End Get
            Set(value As Int32)
                Me.m_AgencyBillAdjustmentTypeId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, a False result is not written. A receiver that finds no
        ''' element keeps the default False, so a failure and an absent flag read the same.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAgencyStatementAdjustment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyStatementAdjustment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
