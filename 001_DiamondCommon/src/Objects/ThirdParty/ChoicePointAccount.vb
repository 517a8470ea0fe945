' Describes one ChoicePoint account configuration: the company, agency, environment, transmission
' and product types it applies to, plus the account number and the suffixes sent with requests.
' Suffix decides which stored suffix a request uses, reading a suffix field for single requests
' and an account option for bulk ones. ToString turns the numeric type ids into enum descriptions
' for readable text. The Options collection is created lazily and holds per-account option rows.
' Setters route through the inherited SetFieldValue, and three serialization callbacks omit blank
' strings on the wire while keeping them as String.Empty in memory.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint

Imports System.ServiceModel


Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ChoicePointAccount", "choicepointaccount_id", "choicepointaccount_id")> _
    Partial Public Class ChoicePointAccount
        Inherits InsObject

        ''' <summary>
        ''' Created on first read by the ChoicePointAccountId getter. ToString reads it through that
        ''' getter, so formatting an account with no id also creates an empty IdValue.
        ''' </summary>
        <DataField("choicepointaccount_id")> _
        <DataMember(Name:="ChoicePointAccountId", EmitDefaultValue:=False)> _
        Protected m_ChoicePointAccountId As IdValue

        ''' <summary>
        ''' The column and wire names differ here: the column is thirdpartyenvironmenttype_id but
        ''' the DataMember is EnvironmentTypeId, so a rename must keep both attributes in step.
        ''' </summary>
        <DataField("thirdpartyenvironmenttype_id")> _
        <DataMember(Name:="EnvironmentTypeId", EmitDefaultValue:=False)> _
        Protected m_EnvironmentTypeId As Integer

        <DataField("company_id")> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' The transmission and product types also use different names for the column and the wire
        ''' member: choicepointtranstype_id versus TransmissionTypeId, and thirdpartytype_id versus
        ''' ProductTypeId.
        ''' </summary>
        <DataField("choicepointtranstype_id")> _
        <DataMember(Name:="TransmissionTypeId", EmitDefaultValue:=False)> _
        Protected m_TransmissionTypeId As Integer

        <DataField("thirdpartytype_id")> _
        <DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)> _
        Protected m_ProductTypeId As Integer

        <DataField("state_id")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        <DataField("lob_id")> _
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        ''' <summary>
        ''' An account number of 0 is left out of the serialized output by EmitDefaultValue:=False
        ''' and reads back as 0.
        ''' </summary>
        <DataField("account_number")> _
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> _
        Protected m_AccountNumber As Integer

        ''' <summary>
        ''' The String.Empty initializer applies only to instances built with New. DataContract
        ''' deserialization does not run field initializers, which is why OnDeserializedMethod sets
        ''' the same default again.
        ''' </summary>
        <DataField("node")> _
        <DataMember(Name:="Node", EmitDefaultValue:=False)> _
        Protected m_Node As String = String.Empty

        <DataField("agency_suffix")> _
        <DataMember(Name:="AgencySuffix", EmitDefaultValue:=False)> _
        Protected m_AgencySuffix As String = String.Empty

        <DataField("underwriter_suffix")> _
        <DataMember(Name:="UnderwriterSuffix", EmitDefaultValue:=False)> _
        Protected m_UnderwriterSuffix As String = String.Empty

        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' Boolean flags like this one are omitted from the serialized output while False and come
        ''' back as False on reading.
        ''' </summary>
        <DataField("allow_agency_use")> _
        <DataMember(Name:="AllowAgencyUse", EmitDefaultValue:=False)> _
        Protected m_AllowAgencyUse As Boolean

        <DataField("is_renewals_only")> _
        <DataMember(Name:="RenewalsOnly", EmitDefaultValue:=False)> _
        Protected m_RenewalsOnly As Boolean


        Public Property ChoicePointAccountId As IdValue
            Get
                If m_ChoicePointAccountId Is Nothing Then m_ChoicePointAccountId = New IdValue

                Return m_ChoicePointAccountId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_ChoicePointAccountId, value, "ChoicePointAccountId")
            End Set
        End Property

        Public Property EnvironmentTypeId As Integer
            Get
                Return m_EnvironmentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EnvironmentTypeId, value, "EnvironmentTypeId")
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property TransmissionTypeId As Integer
            Get
                Return m_TransmissionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_TransmissionTypeId, value, "TransmissionTypeId")
            End Set
        End Property

        Public Property ProductTypeId As Integer
            Get
                Return m_ProductTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ProductTypeId, value, "ProductTypeId")
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property AccountNumber As Integer
            Get
                Return m_AccountNumber
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AccountNumber, value, "AccountNumber")
            End Set
        End Property

        Public Property Node As String
            Get
                Return m_Node
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Node, value, "Node")
            End Set
        End Property

        Public Property AgencySuffix As String
            Get
                Return m_AgencySuffix
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AgencySuffix, value, "AgencySuffix")
            End Set
        End Property

        Public Property UnderwriterSuffix As String
            Get
                Return m_UnderwriterSuffix
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_UnderwriterSuffix, value, "UnderwriterSuffix")
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Public Property AllowAgencyUse As Boolean
            Get
                Return Me.m_AllowAgencyUse
            End Get
            Set(value As Boolean)
                SetFieldValue(Of [Boolean])(Me.m_AllowAgencyUse, value, "AllowAgencyUse")
            End Set
        End Property

        Public Property RenewalsOnly As Boolean
            Get
                Return Me.m_RenewalsOnly
            End Get
            Set(value As Boolean)
                SetFieldValue(Of [Boolean])(Me.m_RenewalsOnly, value, "RenewalsOnly")
            End Set
        End Property

        ''' <summary>
        ''' Chooses the suffix for a request. When bulkRequest is False, an agency user gets
        ''' AgencySuffix and an employee gets UnderwriterSuffix, each trimmed of surrounding
        ''' whitespace. When bulkRequest is True, the category is ignored and the BulkRequestSuffix
        ''' account option is returned exactly as GetOptionValue gives it, without trimming.
        ''' </summary>
        Public ReadOnly Property Suffix(userCategoryId As UserCategory, bulkRequest As Boolean) As String
            Get
                If Not bulkRequest Then
                    Select Case userCategoryId
                        Case UserCategory.UserCategory_Agency
                            Return Me.AgencySuffix.SafeValue().Trim()
                        Case UserCategory.UserCategory_Employee
                            Return Me.UnderwriterSuffix.SafeValue().Trim()
                    End Select
                Else
                    Return Me.GetOptionValue(AccountOptionType.BulkRequestSuffix)
                End If

                ' Reached only for a single request whose category is neither agency nor employee,
                ' since those two cases and the bulk branch all return earlier.
                Return String.Empty
            End Get
        End Property

        ''' <summary>
        ''' The environment, transmission and product ids are cast to their enums so that
        ''' GetDescription can show text; the account, company, agency, state and line-of-business
        ''' ids print as plain numbers.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("AccountId: {0}, Environment: {1}, Company: {2}, Agency: {3}, Transmission: {4}, Product: {5}, State: {6}, Lob: {7}",
                                 Me.ChoicePointAccountId.ToString,
                                 CType(Me.EnvironmentTypeId, EnvironmentType).GetDescription(),
                                 Me.CompanyId.ToString,
                                 Me.AgencyId.ToString,
                                 CType(Me.TransmissionTypeId, TransmissionType).GetDescription(),
                                 CType(Me.ProductTypeId, ProductType).GetDescription(),
                                 Me.StateId.ToString,
                                 Me.LobId.ToString())
        End Function

        ''' <summary>
        ''' Serialized under the name Options but has no DataField attribute, so the column-mapping
        ''' attributes do not cover it. When it is absent from the input it stays Nothing until the
        ''' Options getter runs.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Options", EmitDefaultValue:=False)>
        Protected m_Options As InsCollection(Of ChoicePointAccountOptionType)
        ''' <summary>
        ''' Read-only, so callers change the returned collection rather than replace it. The getter
        ''' creates an empty InsCollection on first use, so it never returns Nothing.
        ''' </summary>
        Public ReadOnly Property Options As InsCollection(Of ChoicePointAccountOptionType)
            Get
                If m_Options Is Nothing Then
                    m_Options = New InsCollection(Of ChoicePointAccountOptionType)
                End If

                Return m_Options
            End Get
        End Property

        ''' <summary>
        ''' Whitespace-only Node and suffix values become Nothing before writing, so
        ''' EmitDefaultValue:=False omits them.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Node) Then Me.m_Node = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AgencySuffix) Then Me.m_AgencySuffix = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UnderwriterSuffix) Then Me.m_UnderwriterSuffix = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing. A suffix that was only spaces is now String.Empty,
        ''' which Suffix would have trimmed to the same result anyway.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_Node Is Nothing Then Me.m_Node = String.Empty
            If Me.m_AgencySuffix Is Nothing Then Me.m_AgencySuffix = String.Empty
            If Me.m_UnderwriterSuffix Is Nothing Then Me.m_UnderwriterSuffix = String.Empty
        End Sub

        ''' <summary>
        ''' Fills in String.Empty for members that were omitted, standing in for the field
        ''' initializers that deserialization skips.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_Node Is Nothing Then Me.m_Node = String.Empty
            If Me.m_AgencySuffix Is Nothing Then Me.m_AgencySuffix = String.Empty
            If Me.m_UnderwriterSuffix Is Nothing Then Me.m_UnderwriterSuffix = String.Empty
        End Sub

    End Class


End Namespace
