' Extends the shared Appraisal type with three integer links: a claim control id and claim control
' aircraft and airport numbers, each mapped to a database column and to a data contract member.
' Every setter passes its backing field and property name to the inherited SetFieldValue instead
' of assigning directly, so all changes go through that one routine. The property and vehicle
' appraisal classes derive from it and add their own numbers.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract(Name:="ClaimControlAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimControlAppraisal
        Inherits Global.Diamond.Common.Objects.Claims.Appraisal.Appraisal

#Region "Declarations"
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Unlike m_ClaimControlId, these two fields have no m_ prefix, and the properties below
        ''' refer to them by these exact names. A value of 0 is omitted when serialized.
        ''' </summary>
        <DataField("claimcontrolaircraft_num")>
        <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)>
        Protected claimcontrolaircraft_num As Integer

        <DataField("claimcontrolairport_num")>
        <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)>
        Protected claimcontrolairport_num As Integer

#End Region

#Region "Constructor"

        Public Sub New()
        End Sub

#End Region

#Region "Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Me.m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlAircraftNum() As Integer
            Get
                Return claimcontrolaircraft_num
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(claimcontrolaircraft_num, value, "ClaimControlAircraftNum", True)
            End Set
        End Property

        Public Property ClaimControlAirportNum() As Integer
            Get
                Return claimcontrolairport_num
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(claimcontrolairport_num, value, "ClaimControlAirportNum", True)
            End Set
        End Property


#End Region

    End Class
End Namespace
