' Stores, for one vehicle unit of a policy image, a UBI score and whether the UBI credit applies.
' The data is mapped through the DataTable attribute to the VehicleUBICredit table, with
' policy_id, policyimage_num and unit_num listed as its columns.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ' Adding a table to store data for UBI credit for vehicles on a per vehicle basis

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "VehicleUBICredit", "", "policy_id", "policyimage_num", "unit_num")> _
    Public Class VehicleUBICredit
        Inherits InsPolicyDetailTableObject

        ''' <summary>
        ''' unit_num is both this field's column and one of the DataTable attribute's columns, so
        ''' renaming it means changing the attribute too.
        ''' </summary>
        <DataField("unit_num")> <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As Integer
        <DataField("ubi_score")> <DataMember(Name:="UBIScore", EmitDefaultValue:=False)> Protected m_UBIScore As Integer
        ''' <summary>
        ''' With EmitDefaultValue False, a zero score or a False flag is omitted and reads back
        ''' unchanged. For example, UBIScore 0 with UBICreditApplies False writes neither element.
        ''' </summary>
        <DataField("ubi_credit_applies")> <DataMember(Name:="UBICreditApplies", EmitDefaultValue:=False)> Protected m_UBICreditApplies As Boolean


        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                ' Each setter calls SetFieldValue with its own property name, which is also its
                ' DataMember name.
                SetFieldValue(m_UnitNum, value, "UnitNum")
            End Set
        End Property

        Public Property UBIScore As Integer
            Get
                Return m_UBIScore
            End Get
            Set(value As Integer)
                SetFieldValue(m_UBIScore, value, "UBIScore")
            End Set
        End Property

        Public Property UBICreditApplies As Boolean
            Get
                Return m_UBICreditApplies
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UBICreditApplies, value, "UBICreditApplies")
            End Set
        End Property

    End Class


End Namespace
