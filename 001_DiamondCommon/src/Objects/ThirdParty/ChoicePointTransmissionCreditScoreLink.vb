' Holds one link record made of four integer values, each mapped to a table column by DataField
' and to a data-contract member by DataMember, and every property write goes through the inherited
' SetFieldValue together with the property's name. The DataTable attribute lists six column names:
' the four mapped here plus policy_id and policyimage_num, which no field in this class declares.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataFieldMissing(New String() {"added_date"})>
    <DataTable("Connection_Company", "ChoicePointTransmissionCreditScoreLink", "", New String() {"policy_id", "policyimage_num", "unit_num", "choicepointtransmission_num", "thirdpartytype_id", "creditscore_num"})>
    Public Class ChoicePointTransmissionCreditScoreLink
        Inherits InsPolicyObject

        ''' <summary>
        ''' Because EmitDefaultValue is False, a zero is left out of the serialized data, and a
        ''' missing member deserializes back to zero, so a value of 0 and an absent value look the
        ''' same to anyone reading the contract.
        ''' </summary>
        <DataField("choicepointtransmission_num")>
        <DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
        Private m_ChoicePointTransmissionNum As Integer
        Public Property ChoicePointTransmissionNum As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChoicePointTransmissionNum, value, NameOf(ChoicePointTransmissionNum))
            End Set
        End Property

        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer
        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeId, value, NameOf(ThirdPartyTypeId))
            End Set
        End Property

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Private m_UnitNum As Integer
        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_UnitNum, value, NameOf(UnitNum))
            End Set
        End Property

        ''' <summary>
        ''' The DataMember names, not the field names, identify these values in serialized data, so
        ''' renaming a field is harmless but changing a Name breaks the contract.
        ''' </summary>
        <DataField("creditscore_num")>
        <DataMember(Name:="CreditScoreNum", EmitDefaultValue:=False)>
        Private m_CreditScoreNum As Integer
        Public Property CreditScoreNum As Integer
            Get
                Return m_CreditScoreNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_CreditScoreNum, value, NameOf(CreditScoreNum))
            End Set
        End Property

    End Class

End Namespace
