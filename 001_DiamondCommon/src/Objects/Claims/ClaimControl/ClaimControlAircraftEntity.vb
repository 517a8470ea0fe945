Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Owner or operator of a claim control aircraft: a claim entity keyed by the claim and the aircraft number.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlAircraftEntity", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlAircraftEntity", "", "claimcontrol_id", "claimcontrolaircraft_num")>
    Public Class ClaimControlAircraftEntity
        Inherits ClaimEntity

        ''' <summary>
        ''' First key column. The DataTable key is claimcontrol_id plus claimcontrolaircraft_num, so
        ''' each aircraft of a claim has at most one such row. A value of 0 is omitted when
        ''' serialized.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Second key column, identifying the aircraft within the claim.
        ''' </summary>
        <DataField("claimcontrolaircraft_num")>
        <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlAircraftNum As Integer
        ''' <summary>
        ''' claimpayee_id is not in the DataTable key list. It is a plain value of the row rather
        ''' than part of its identity, so changing it does not make the row a different row. A value
        ''' of 0 is left out of serialized output.
        ''' </summary>
        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlAircraftNum As Integer
            Get
                Return m_ClaimControlAircraftNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlAircraftNum, value, "ClaimControlAircraftNum", True)
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                ' Like every setter here, this one passes the value, the property name and True to
                ' SetFieldValue instead of assigning the field.
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

    End Class
End Namespace
