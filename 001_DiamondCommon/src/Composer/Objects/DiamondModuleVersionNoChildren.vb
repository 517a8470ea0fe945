' Describes one module version for Composer: module id and version number, the customer company,
' state and LOB ids it is scoped to, a description, change flags and status flags. Each field is
' mapped to a column by DataField and to a contract member by DataMember. The DataLoader and
' DataTable attributes name the Connection_Company connection, the ModuleVersion table and the
' assp_Composer_LoadModuleVersion procedure, and DataTable lists the module_id and
' moduleversion_num columns. Every setter backed by a field goes through the inherited
' SetFieldValue. MakePseudoModuleVersion is a standalone factory that builds a placeholder
' DiamondModuleVersion from a system version.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace Composer.Objects

	<Serializable>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "ModuleVersion", "assp_Composer_LoadModuleVersion", -1)>
	<DataTable("Connection_Company", "ModuleVersion", "", New String() {"module_id", "moduleversion_num"})>
	Public Class DiamondModuleVersionNoChildren
		Inherits ComposerRootObject

		Public Sub New()

		End Sub

#Region "Autogen Props"

		<DataField("module_id")>
		<DataMember(Name:="ModuleId", EmitDefaultValue:=False)>
		Protected m_ModuleId As Int16

		<DataField("moduleversion_num")>
		<DataMember(Name:="ModuleVersionNum", EmitDefaultValue:=False)>
		Protected m_ModuleVersionNum As Int16

		''' <summary>
		''' The four scope ids start at -1, not 0. With EmitDefaultValue False only 0 counts as the
		''' default, so -1 is written and 0 is dropped. The data-contract serializer creates
		''' instances without running field initializers, so a dropped id reads back as 0, not -1.
		''' </summary>
		<DataField("customercompanystatelob_id")>
		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Protected m_CompanyStateLobId As Integer = -1

		<DataField("customercompany_id")>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Integer = -1

		<DataField("customerstate_id")>
		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer = -1

		<DataField("customerlob_id")>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer = -1

		''' <summary>
		''' New instances start with String.Empty. EmitDefaultValue drops only Nothing, so an empty
		''' description is still written. No hook below turns a Nothing read from input back into
		''' String.Empty.
		''' </summary>
		<DataField("module_dscr")>
		<DataMember(Name:="ModuleDescription", EmitDefaultValue:=False)>
		Protected m_ModuleDescription As String = String.Empty

		<DataField("ui_changed")>
		<DataMember(Name:="UIChanged", EmitDefaultValue:=False)>
		Protected m_UIChanged As Boolean = False

		<DataField("rules_changed")>
		<DataMember(Name:="RulesChanged", EmitDefaultValue:=False)>
		Protected m_RulesChanged As Boolean = False

		<DataField("rating_changed")>
		<DataMember(Name:="RatingChanged", EmitDefaultValue:=False)>
		Protected m_RatingChanged As Boolean = False

		<DataField("forms_changed")>
		<DataMember(Name:="FormsChanged", EmitDefaultValue:=False)>
		Protected m_FormsChanged As Boolean = False

		<DataField("version_changed")>
		<DataMember(Name:="VersionChanged", EmitDefaultValue:=False)>
		Protected m_VersionChanged As Boolean = False

		<DataField("full_version_skey", True)>
		<DataMember(Name:="FullVersionSkey", EmitDefaultValue:=False)>
		Protected m_FullVersionSkey As Long

		<DataField("is_import_required")>
		<DataMember(Name:="ImportRequired", EmitDefaultValue:=False)>
		Protected m_ImportRequired As Boolean = False

		<DataField("is_system_of_record")>
		<DataMember(Name:="IsSystemOfRecord", EmitDefaultValue:=False)>
		Protected m_IsSystemOfRecord As Boolean = False

		<DataField("is_production")>
		<DataMember(Name:="IsProduction", EmitDefaultValue:=False)>
		Protected m_IsProduction As Boolean = False

#End Region

		Public Property ModuleId() As Int16
			Get
				Return m_ModuleId
			End Get
			Set(ByVal value As Int16)
				SetFieldValue(Of Int16)(m_ModuleId, value, "ModuleId", True)
			End Set
		End Property

		Public Property ModuleVersionNum() As Int16
			Get
				Return m_ModuleVersionNum
			End Get
			Set(ByVal value As Int16)
				SetFieldValue(Of Int16)(m_ModuleVersionNum, value, "ModuleVersionNum", True)
			End Set
		End Property

		''' <summary>
		''' This property and the other three scope ids are Overridable, so a derived type may
		''' change how the values are read or stored.
		''' </summary>
		Public Overridable Property CompanyStateLobId() As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
			End Set
		End Property

		Public Overridable Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
			End Set
		End Property

		Public Overridable Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_StateId, value, "StateId", True)
			End Set
		End Property

		Public Overridable Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_LobId, value, "LobId", True)
			End Set
		End Property

		Public Property ModuleDescription() As String
			Get
				Return m_ModuleDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_ModuleDescription, value, "ModuleDescription", True)
			End Set
		End Property

		Public Property UIChanged() As Boolean
			Get
				Return m_UIChanged
			End Get
			Set(ByVal value As Boolean)
				' The flag and key setters call SetFieldValue without the fourth argument, whereas
				' the id and description setters pass True.
				SetFieldValue(Of Boolean)(m_UIChanged, value, "UIChanged")
			End Set
		End Property

		Public Property RulesChanged() As Boolean
			Get
				Return m_RulesChanged
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_RulesChanged, value, "RulesChanged")
			End Set
		End Property

		Public Property RatingChanged() As Boolean
			Get
				Return m_RatingChanged
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_RatingChanged, value, "RatingChanged")
			End Set
		End Property

		Public Property FormsChanged() As Boolean
			Get
				Return m_FormsChanged
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_FormsChanged, value, "FormsChanged")
			End Set
		End Property

		Public Property VersionChanged() As Boolean
			Get
				Return m_VersionChanged
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_VersionChanged, value, "VersionChanged")
			End Set
		End Property

		Public Property FullVersionSkey() As Int64
			Get
				Return m_FullVersionSkey
			End Get
			Set(ByVal value As Int64)
				SetFieldValue(Of Int64)(m_FullVersionSkey, value, "FullVersionSkey")
			End Set
		End Property

		''' <summary>
		''' This property has no DataField or DataMember attribute, so this class neither maps it to
		''' a column nor includes it in the data contract. A New instance starts with an empty
		''' collection.
		''' </summary>
		Public Property AuthorizedAuthorityGroups() As New InsCollection(Of ComposerAuthorityGroup)

		Public Property ImportRequired() As Boolean
			Get
				Return m_ImportRequired
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_ImportRequired, value, "ImportRequired")
			End Set
		End Property

		Public Property IsSystemOfRecord() As Boolean
			Get
				Return m_IsSystemOfRecord
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_IsSystemOfRecord, value, "IsSystemOfRecord")
			End Set
		End Property

		Public Property IsProduction() As Boolean
			Get
				Return m_IsProduction
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_IsProduction, value, "IsProduction")
			End Set
		End Property

#Region "Autogen Methods"

		''' <summary>
		''' All three hooks are empty: unlike the string fields in the sibling classes,
		''' ModuleDescription is neither blanked before writing nor restored afterwards.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

#End Region

		''' <summary>
		''' Returns the fuller DiamondModuleVersion type, not this class. ModuleId and
		''' ModuleVersionNum are both -1; the added and changed user values,
		''' TargetProductTypeVersionId and CustomerId are copied from systemVersion; ImportRequired
		''' is set to False. Passing Nothing fails with a NullReferenceException on the first member
		''' read.
		''' </summary>
		Public Shared Function MakePseudoModuleVersion(systemVersion As SystemVersionBase) As DiamondModuleVersion
			Dim tempDiamondModuleVersion As New DiamondModuleVersion() With {
				.ModuleId = -1,
				.ModuleVersionNum = -1,
				.AddedByUser = systemVersion.AddedByUser,
				.AddedByUsersId = systemVersion.AddedByUsersId,
				.TargetProductTypeVersionId = systemVersion.TargetProductTypeVersionId,
				.ChangedByUser = systemVersion.ChangedByUser,
				.ChangedByUsersId = systemVersion.ChangedByUsersId,
				.CustomerId = systemVersion.CustomerId,
				.ImportRequired = False
			}
			Return tempDiamondModuleVersion
		End Function

	End Class

End Namespace
