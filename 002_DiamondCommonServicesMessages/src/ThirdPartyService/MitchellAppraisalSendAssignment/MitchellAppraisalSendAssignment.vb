' Defines the WCF request and response contracts for sending an appraisal assignment. RequestData
' carries the claim control and policy identifiers, the company and inside adjuster ids, the first
' insured and a vehicle. ResponseData adds no members of its own. Request and Response wrap these
' bodies as message contracts. Every data member has EmitDefaultValue False, so a zero id, a False
' flag or a null reference is left out of the message and reads back as that default.
' RequestData's serialization callbacks keep ClaimNumber non-null in memory while a blank value is
' dropped from the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.MitchellAppraisalSendAssignment
    ''' <summary>
    ''' Registers the insured and vehicle types with the data contract serializer as types that may
    ''' appear in this request's object graph.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Claims.ClaimControlInsured.ClaimControlInsured))>
    <KnownType(GetType(Claims.ClaimControl.ClaimControlVehicle))>
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' A ClaimControlId of 0 is not written and reads back as 0, so the receiver cannot tell an
        ''' unset id from 0; the same holds for the other Integer members.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleNum As Integer
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        ''' <summary>
        ''' Stays non-null outside serialization; the callbacks below turn it into Nothing only
        ''' while the object is being written.
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        <DataMember(Name:="InsideAdjusterId", EmitDefaultValue:=False)>
        Private m_InsideAdjusterId As Integer
        ''' <summary>
        ''' ClaimInsured1 and Vehicle are omitted when Nothing, and nothing here re-creates them
        ''' after deserialization, so readers must check for Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimInsured1", EmitDefaultValue:=False)>
        Private m_ClaimInsured1 As Claims.ClaimControlInsured.ClaimControlInsured
        <DataMember(Name:="Vehicle", EmitDefaultValue:=False)>
        Private m_Vehicle As Claims.ClaimControl.ClaimControlVehicle

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                m_ClaimNumber = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property InsideAdjusterId As Integer
            Get
                Return m_InsideAdjusterId
            End Get
            Set(value As Integer)
                m_InsideAdjusterId = value
            End Set
        End Property

        Public Property ClaimInsured1 As Claims.ClaimControlInsured.ClaimControlInsured
            Get
                Return m_ClaimInsured1
            End Get
            Set(value As Claims.ClaimControlInsured.ClaimControlInsured)
                m_ClaimInsured1 = value
            End Set
        End Property

        Public Property Vehicle As Claims.ClaimControl.ClaimControlVehicle
            Get
                Return m_Vehicle
            End Get
            Set(value As Claims.ClaimControl.ClaimControlVehicle)
                m_Vehicle = value
            End Set
        End Property

#Region " Serialization event overrides "
        ''' <summary>
        ''' Runs just before writing: a null, empty or whitespace ClaimNumber becomes Nothing, so
        ''' EmitDefaultValue False drops it; a value of "  " is therefore not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into String.Empty, so the sender's object is
        ''' not left holding Nothing; a caller that set "  " now sees "" rather than its own
        ''' whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A message without ClaimNumber deserializes with the field at Nothing; replacing it with
        ''' String.Empty gives the receiver the same non-null value the sender holds after
        ''' OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' Declares no data members of its own, and its serialization callbacks do nothing.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Serialization event overrides "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' The wrapper name becomes the element enclosing the message body, so both ends must agree on
    ''' it for this operation.
    ''' </summary>
    <MessageContract(WrapperName:="MitchellAppraisalSendAssignment.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="MitchellAppraisalSendAssignment.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
