' Carries a witness record in pieces: four integer keys, a LossNotice Witness object, and separate
' Name, Address, Phone and Email objects. A success flag comes back. The contact objects are
' created when the request is built in code. LnWitness starts as Nothing and is left out of the
' message until assigned. The object fields are Protected so derived request classes can reach
' them directly. Request and Response bind the data classes to the base message types and set the
' wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.SaveWitnessForLossNotice

    ''' <summary>
    ''' The table attribute names ClaimLnWitness with claimlnmaster_id and a three-column key list:
    ''' claimlnmaster_id, claimlnimage_num and claimlnwitness_num. These line up with the first
    ''' three integer fields here.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    <Attributes.DataTableAttribute("connection_company", "ClaimLnWitness", "claimlnmaster_id", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnwitness_num"})>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All four keys are omitted when 0. A request with ClaimLnWitnessNum left at 0 therefore
        ''' carries no witness number element at all.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Private m_ClaimLnImageNum As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)>
        Private m_ClaimLnWitnessNum As Integer

        ''' <summary>
        ''' VersionId is not among the attribute's key columns, unlike the three fields above it.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        ''' <summary>
        ''' Has no initializer, unlike the contact fields below, so LnWitness reads Nothing until
        ''' assigned and is not emitted until then.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="LnWitness", EmitDefaultValue:=False)>
        Protected m_LnWitness As Objects.Claims.LossNotice.Witness

        ''' <summary>
        ''' These contact objects are emitted whenever the reference is not Nothing, even with all
        ''' their values unset.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As New Objects.Name

        <Runtime.Serialization.DataMember(Name:="WitnessAddress", EmitDefaultValue:=False)>
        Protected m_WitnessAddress As New Objects.Address

        <Runtime.Serialization.DataMember(Name:="Phone", EmitDefaultValue:=False)>
        Protected m_Phone As New Objects.Phone

        <Runtime.Serialization.DataMember(Name:="Email", EmitDefaultValue:=False)>
        Protected m_Email As New Objects.Email

        Public Property ClaimLnMasterId() As Integer
            Get
                Return (Me.m_ClaimLnMasterId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnMasterId = value
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return (Me.m_ClaimLnImageNum)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnImageNum = value
            End Set
        End Property

        Public Property ClaimLnWitnessNum() As Integer
            Get
                Return (Me.m_ClaimLnWitnessNum)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnWitnessNum = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return (Me.m_VersionId)
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
            End Set
        End Property

        ''' <summary>
        ''' There is no lazy creation, so callers reading LnWitness must handle Nothing.
        ''' </summary>
        Public Property LnWitness() As Objects.Claims.LossNotice.Witness
            Get
                Return (Me.m_LnWitness)
            End Get
            Set(value As Objects.Claims.LossNotice.Witness)
                Me.m_LnWitness = value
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

    <MessageContract(WrapperName:="SaveWitnessForLossNotice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveWitnessForLossNotice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
