' Holds one link between an EftGroup and a CompanyStateLobId as a pair of integer ids, serialized
' under the same data contract namespace as EftGroup. Both properties read their field directly
' and write through the inherited SetFieldValue with the property name. There are no serialization
' hooks here: with EmitDefaultValue:=False an id of 0 is not written and reads back as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT

	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "EftGroupCompanyLink", Nothing, "eftgroup_id", "companystatelob_id")> _
	<DataLoader("Connection_Company", "EftGroupCompanyLink", "assp_EftGroupCompanyLink_LoadByEftGroupID", 0)> _
	Public Class EftGroupCompany
        Inherits InsObject

#Region "Private Member Variables"

        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer

        <DataField("eftgroup_id")> _
        <DataMember(Name:="EFTGroupId", EmitDefaultValue:=False)> _
        Private m_EFTGroupId As Integer

#End Region

#Region "Constructor"

        ''' <summary>
        ''' Public Sub New
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Gets or sets the field value.
        ''' </summary>
        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId")
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the field value.
        ''' </summary>
        Public Property EFTGroupId() As Integer
            Get
                Return Me.m_EFTGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_EFTGroupId, value, "EFTGroupId")
            End Set
        End Property

#End Region

    End Class

End Namespace
