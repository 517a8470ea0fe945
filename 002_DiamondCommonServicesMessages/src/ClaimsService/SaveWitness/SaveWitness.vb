' Carries a claim witness in pieces: a claim control id and witness number as keys, plus separate
' WitnessData, Name, Address, Phone and Email objects. A success flag comes back. Each object
' field is created when the request is built in code, so a caller can set properties on them
' without creating them first. The fields are Protected, so a derived request class can reach them
' without going through the properties. Request and Response bind the data classes to the base
' message types and set the wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.SaveWitness

    ''' <summary>
    ''' The table attribute names claimcontrol_id with key list claimwitness_num. These are the same
    ''' arguments used on the delete request, and they match the two integer fields here.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    <Attributes.DataTableAttribute("connection_company", "ClaimWitness", "claimcontrol_id", New String() {"claimwitness_num"})>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A 0 key is omitted from the message and arrives as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=False)>
        Private m_ClaimWitnessNum As Integer

        ''' <summary>
        ''' Each nested object is emitted whenever it is not Nothing, even if none of its values
        ''' were set, because the default check applies to the reference, not its contents.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="WitnessData", EmitDefaultValue:=False)>
        Protected m_WitnessData As New Objects.Claims.Witness.WitnessData

        <Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As New Objects.Name

        <Runtime.Serialization.DataMember(Name:="WitnessAddress", EmitDefaultValue:=False)>
        Protected m_WitnessAddress As New Objects.Address

        <Runtime.Serialization.DataMember(Name:="Phone", EmitDefaultValue:=False)>
        Protected m_Phone As New Objects.Phone

        <Runtime.Serialization.DataMember(Name:="Email", EmitDefaultValue:=False)>
        Protected m_Email As New Objects.Email

        Public Property ClaimControlId() As Integer
            Get
                Return (Me.m_ClaimControlId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimWitnessNum() As Integer
            Get
                Return (Me.m_ClaimWitnessNum)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimWitnessNum = value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts Nothing, which then leaves this member out of the message.
        ''' Deserialized requests also hold Nothing here when the sender omitted the member, since
        ''' initializers are skipped.
        ''' </summary>
        Public Property WitnessData() As Objects.Claims.Witness.WitnessData
            Get
                Return (Me.m_WitnessData)
            End Get
            Set(value As Objects.Claims.Witness.WitnessData)
                Me.m_WitnessData = value
            End Set
        End Property

        Public Property Name() As Objects.Name
            Get
                Return (Me.m_Name)
            End Get
            Set(value As Objects.Name)
                Me.m_Name = value
            End Set
        End Property

        Public Property WitnessAddress() As Objects.Address
            Get
                Return Me.m_WitnessAddress
            End Get
            Set(ByVal value As Objects.Address)
                Me.m_WitnessAddress = value
            End Set
        End Property

        Public Property Phone() As Objects.Phone
            Get
                Return (Me.m_Phone)
            End Get
            Set(value As Objects.Phone)
                Me.m_Phone = value
            End Set
        End Property

        Public Property Email() As Objects.Email
            Get
                Return (Me.m_Email)
            End Get
            Set(value As Objects.Email)
                Me.m_Email = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Starts False and is written only when True.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public Property Success() As Boolean
            Get
                Return (Me.m_Success)
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveWitness.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveWitness.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
