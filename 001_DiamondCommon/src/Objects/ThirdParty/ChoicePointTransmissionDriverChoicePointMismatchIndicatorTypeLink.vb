Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Imports Diamond.Common.Types

Namespace Objects.ThirdParty


    ''' <summary>
    ''' Links a mismatch indicator type to a driver unit within a transmission. Every field is an
    ''' integer named in the DataTable column list, so no blank-value handling is needed.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink", "", New String() {"policy_id", "policyimage_num", "unit_num", "choicepointtransmission_num", "thirdpartytype_id", "choicepointmismatchindicatortype_id"})> _
    <DataFieldMissing(New String() {"detailstatuscode_id", "added_date"})>
    Public Class ChoicePointTransmissionDriverChoicePointMismatchIndicatorTypeLink
        Inherits InsPolicyEntity


        ''' <summary>
        ''' Holds the integer keys for one link row. Each property's getter returns its protected
        ''' backing field, and its setter hands that field, the new value and the property's name to
        ''' the inherited SetFieldValue. DataField maps each field to its column, and DataMember
        ''' fixes the serialized name.
        ''' </summary>
        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer
        ''' <summary>
        ''' With EmitDefaultValue set to False, a UnitNum of 0 is left out of serialized output, so
        ''' a reader sees the member as absent rather than as 0.
        ''' </summary>
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                ' NameOf ties the name string to the property, so renaming the property also
                ' changes the name passed to SetFieldValue.
                SetFieldValue(m_UnitNum, value, NameOf(UnitNum))
            End Set
        End Property

        <DataField("choicepointtransmission_num")>
        <DataMember(Name:="ChoicepointTransmissionNum", EmitDefaultValue:=False)>
        Protected m_ChoicepointTransmissionNum As Integer
        Public Property ChoicepointTransmissionNum() As Integer
            Get
                Return m_ChoicepointTransmissionNum
            End Get
            Set(value As Integer)
                ' Follows the same setter pattern as UnitNum, so a value of 0 is likewise omitted
                ' when serialized.
                SetFieldValue(m_ChoicepointTransmissionNum, value, NameOf(ChoicepointTransmissionNum))
            End Set
        End Property

        ''' <summary>
        ''' These names use ChoicepointTransmissionNum and ThirdPartyTypeID. Contract names are
        ''' case-sensitive, so they do not match the credit score link's members.
        ''' </summary>
        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeID", EmitDefaultValue:=False)>
        Protected m_ThirdPartyTypeID As Integer
        Public Property ThirdPartyTypeID() As Integer
            Get
                Return m_ThirdPartyTypeID
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeID, value, NameOf(ThirdPartyTypeID))
            End Set
        End Property

        ''' <summary>
        ''' The contract name keeps a lower-case "type", and contract names are case-sensitive, so
        ''' serialized data must use exactly this spelling to bind.
        ''' </summary>
        <DataField("choicepointmismatchindicatortype_id")>
        <DataMember(Name:="ChoicepointMismatchIndicatortypeID", EmitDefaultValue:=False)>
        Protected m_ChoicepointMismatchIndicatortypeID As Integer
        Public Property ChoicepointMismatchIndicatortypeID() As Integer
            Get
                Return m_ChoicepointMismatchIndicatortypeID
            End Get
            Set(value As Integer)
                ' The property name passed here carries the same lower-case "type" spelling as the
                ' contract name.
                SetFieldValue(m_ChoicepointMismatchIndicatortypeID, value, NameOf(ChoicepointMismatchIndicatortypeID))
            End Set
        End Property

    End Class

End Namespace
