' Defines the ApplyCredit request and response messages. The request carries a charge/credit
' object, a date and business data. The response carries a success flag and a string array. The
' Request and Response classes wrap these payloads through the generic RequestBase and
' ResponseBase. Every DataMember uses EmitDefaultValue False, so a member that holds its type's
' default is left out of the serialized message. The response's serialization hooks use this to
' drop an empty array from the wire while keeping it non-Nothing in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.ApplyCredit

    ''' <summary>
    ''' The KnownType entries register ApplyChargeCreditType and BusinessData with the serializer as
    ''' types that may appear in this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Billing.ApplyChargeCreditType))>
    <KnownType(GetType(BusinessData))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        <DataMember(Name:="ApplyChargeCredit", EmitDefaultValue:=False)>
        Private m_ApplyChargeCredit As ApplyChargeCreditType

        <DataMember(Name:="ChargeCreditDate", EmitDefaultValue:=False)>
        Private m_ChargeCreditDate As InsDateTime

        <DataMember(Name:="BusinessData", EmitDefaultValue:=False)>
        Private m_BusinessData As BusinessData

#End Region


#Region "Properties"

        Public Property ApplyChargeCredit() As ApplyChargeCreditType

            Get

                ' The getter creates the object on first read, so this property never returns
                ' Nothing. The serializer reads the field, not the property, so an instance never
                ' touched through the getter or setter is still Nothing and is omitted from the
                ' message.
                If m_ApplyChargeCredit Is Nothing Then

                    m_ApplyChargeCredit = New ApplyChargeCreditType

                End If

                Return m_ApplyChargeCredit

            End Get
            Set
                m_ApplyChargeCredit = Value
            End Set

        End Property

        Public Property ChargeCreditDate() As InsDateTime
            Get
                Return Me.m_ChargeCreditDate
            End Get
            Set
                Me.m_ChargeCreditDate = value
            End Set
        End Property

        Public Property BusinessData() As BusinessData
            Get
                Return Me.m_BusinessData
            End Get
            Set
                Me.m_BusinessData = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
        Private m_printGUIDs As String()

#End Region


#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property

        Public Property printGUIDs() As String()
            Get
                Return Me.m_printGUIDs
            End Get
            Set
                Me.m_printGUIDs = value
            End Set
        End Property
#End Region

#Region "Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' An empty array is set to Nothing so that EmitDefaultValue False drops it from the
            ' output. For example, {} goes out as no element, while {"a"} is written unchanged.
            If Me.m_printGUIDs IsNot Nothing AndAlso Me.m_printGUIDs.Count = 0 Then
                Me.m_printGUIDs = Nothing
            End If

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Runs after writing and restores an empty array, so the sender's field is never
            ' Nothing afterwards, even if it was Nothing before serializing.
            If Me.m_printGUIDs Is Nothing Then
                Me.m_printGUIDs = New String(-1) {}
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A received message without the printGUIDs element leaves the field Nothing.
            ' Replacing it with an empty array lets callers use Count or loop without a Nothing
            ' check.
            If Me.m_printGUIDs Is Nothing Then
                Me.m_printGUIDs = New String(-1) {}
            End If

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Request adds no members. RequestBase(Of RequestData) binds the payload type, and the wrapper
    ''' name string is what the wire format matches on.
    ''' </summary>
    <MessageContract(WrapperName:="ApplyCredit.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ApplyCredit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
