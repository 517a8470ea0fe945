' Extends ClaimControlAI with two numbers, ClaimControlVehicleNum and ClaimControlVehicleAINum,
' which sit beside claimcontrol_id in its DataTable column list; claimcontrol_id is not declared
' in this class. The Entity attribute names four link types whose names end in NameLink,
' AddressLink, PhoneLink and EmailLink.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    <Serializable()> <DataContract(Name:="ClaimControlVehicleAdditionalInterest", Namespace:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", "ClaimControlVehicleAI", "", New String() {"claimcontrol_id", "claimcontrolvehicle_num", "claimcontrolvehicleai_num"})> <Entity("ClaimControlVehicleAINameLink", "ClaimControlVehicleAIAddressLink", "ClaimControlVehicleAIPhoneLink", "ClaimControlVehicleAIEmailLink", True, False, False, False, False)>
    Public Class ClaimControlVehicleAI
        Inherits ClaimControlAI

#Region " Fields "

        <DataField("claimcontrolvehicle_num")> <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleNum As Integer
        <DataField("claimcontrolvehicleai_num")> <DataMember(Name:="ClaimControlVehicleAINum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleAINum As Integer

#End Region

#Region " Public Properties "
        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Integer)
                ' Unlike the setters in the other claim objects, both setters here assign the
                ' field directly and skip SetFieldValue, so whatever that call does for other
                ' properties does not happen when these numbers change.
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        Public Property ClaimControlVehicleAINum() As Integer
            Get
                Return m_ClaimControlVehicleAINum
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlVehicleAINum = value
            End Set
        End Property
#End Region
    End Class

End Namespace
