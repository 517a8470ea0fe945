' Carries a claim control id and a witness number from caller to service, and a single success
' flag back. Each payload is a data contract nested inside a WCF message contract. Request and
' Response add nothing of their own. They bind RequestData and ResponseData to the base request
' and response types and fix the wrapper element names DeleteWitness.Request and
' DeleteWitness.Response.
Imports System.ServiceModel

Namespace ClaimsService.DeleteWitness

    ''' <summary>
    ''' The table attribute lists claimcontrol_id and claimwitness_num, which line up with the two
    ''' integer fields declared below.
    ''' </summary>
    <Runtime.Serialization.DataContract>
    <Attributes.DataTableAttribute("connection_company", "ClaimWitness", "claimcontrol_id", New String() {"claimwitness_num"})>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False drops a zero id from the message, so zero and absent both read
        ''' back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=False)>
        Private m_ClaimWitnessNum As Integer

        ''' <summary>
        ''' Get/set the ClaimControlid.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return (Me.m_ClaimControlId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' Get/set the ClaimWitnessNum.
        ''' </summary>
        Public Property ClaimWitnessNum() As Integer
            Get
                Return (Me.m_ClaimWitnessNum)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimWitnessNum = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is ever written, since False is the default and default values are not
        ''' emitted.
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

    <MessageContract(WrapperName:="DeleteWitness.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' DeleteWitness Response
    ''' </summary>
    <MessageContract(WrapperName:="DeleteWitness.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
