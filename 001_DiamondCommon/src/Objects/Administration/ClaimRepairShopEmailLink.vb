Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), _
      DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
      DataTable("Connection_Company", "ClaimRepairShopEmailLink", "", "claimrepairshop_id,email_id,,nameaddresssource_id")
      > Public Class ClaimRepairShopEmailLink : Inherits InsObject

#Region "Member Variables"

        <DataField("claimrepairshop_id"),
        DataMember(Name:="ClaimRepairShopId", EmitDefaultValue:=False)
        > Protected m_ClaimRepairShopId As Integer

        <DataField("email_id"),
        DataMember(Name:="EmailId", EmitDefaultValue:=False)
        > Protected m_EmailId As Integer

        <DataField("nameaddresssource_id"),
           DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)
        > Protected m_NameAddressSourceId As Integer

#End Region

#Region "Properties"

        Public Property ClaimRepairShopId As Integer
            Get
                Return m_ClaimRepairShopId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimRepairShopId, Value, "ClaimRepairShopId", True)
            End Set
        End Property

        Public Property EmailId As Integer
            Get
                Return m_EmailId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_EmailId, Value, "EmailId", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

#End Region
    End Class

End Namespace
