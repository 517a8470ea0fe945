' Holds one policy image's header data: keys, status, effective and expiration dates, descriptive
' text and version. The values are filled from a query row and carried through data contract
' serialization. The constructor fixes the policy id and image number, and ReadFromDataRow copies
' the remaining columns. The properties only read, so state changes only through those two entry
' points and the serialization hooks. The hooks turn blank text and empty dates into Nothing just
' before writing, so EmitDefaultValue:=False leaves them out, and then turn them back into empty
' values after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy
    <DataTable("connection_company", "PolicyImage", "policyimage_id", "policy_id", "policyimage_num")> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class PolicyProperties
        Inherits InsObject

#Region "Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue:=False, any Integer member that is 0 and any String member that is
        ''' Nothing is left out of the serialized output, and a reader sees the same default. The
        ''' hooks below rely on this.
        ''' </summary>
        <DataField("client_id", True)> _
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As Integer

        <DataField("policy_id", True)> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        <DataField("policyimage_num", True)> _
        <DataMember(Name:="ImageNumber", EmitDefaultValue:=False)> _
        Protected m_ImageNumber As Integer

        ''' <summary>
        ''' Only this string starts as String.Empty. The other strings stay Nothing until
        ''' ReadFromDataRow or a serialization hook sets them. Deserialization skips this
        ''' initializer, which is why OnDeserializedMethod resets it.
        ''' </summary>
        <DataField("current_policy", True)> _
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty

        <DataField("policystatuscode_id", True)> _
        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
        Protected m_PolicyStatusCodeId As Integer

        <DataField("statusdscr", True)> _
        <DataMember(Name:="PolicyStatusCodeDescription", EmitDefaultValue:=False)> _
        Protected m_PolicyStatusCodeDescription As String

        ''' <summary>
        ''' The four InsDateTime fields have separate empty and nothing states. The serialization
        ''' hooks switch between those states, so any new date field needs the same handling in all
        ''' three hooks.
        ''' </summary>
        <DataField("eff_date", True)> _
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime

        <DataField("exp_date", True)> _
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As InsDateTime

        <DataField("teff_date", True)> _
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_TransactionEffectiveDate As InsDateTime

        <DataField("texp_date", True)> _
        <DataMember(Name:="TransactionExpirationDate", EmitDefaultValue:=False)> _
        Protected m_TransactionExpirationDate As InsDateTime

        <DataField("lobname", True)> _
        <DataMember(Name:="LineOfBusinessDescription", EmitDefaultValue:=False)> _
        Protected m_LineOfBusinessDescription As String

        <DataField("statename", True)> _
        <DataMember(Name:="StateDescription", EmitDefaultValue:=False)> _
        Protected m_StateDescription As String

        <DataField("transdscr", True)> _
        <DataMember(Name:="TransactionTypeDescription", EmitDefaultValue:=False)> _
        Protected m_TransactionTypeDescription As String

        <DataField("trans_users_id", True)> _
        <DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)> _
        Protected m_TransactionUsersId As Integer

        <DataField("trans_users_name", True)> _
        <DataMember(Name:="TransactionUsersName", EmitDefaultValue:=False)> _
        Protected m_TransactionUsersName As String

        <DataField("version_id", True)> _
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
#End Region

#Region "Constructors"

        ''' <summary>
        ''' Only the two key fields are set here. Every other field keeps its default (0, Nothing or
        ''' an unset date) until ReadFromDataRow runs or the object is deserialized. Data contract
        ''' deserialization does not call this constructor.
        ''' </summary>
        Public Sub New(policyId As Integer, imageNumber As Integer)
            m_PolicyId = policyId
            m_ImageNumber = imageNumber
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' No property has a setter. Callers cannot change the data after ReadFromDataRow, except
        ''' through the serialization hooks, which rewrite blank values.
        ''' </summary>
        Public ReadOnly Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
        End Property

        Public ReadOnly Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
        End Property

        Public ReadOnly Property ImageNumber As Integer
            Get
                Return m_ImageNumber
            End Get
        End Property

        Public ReadOnly Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
        End Property

        Public ReadOnly Property PolicyStatusCodeId As Integer
            Get
                Return m_PolicyStatusCodeId
            End Get
        End Property

        Public ReadOnly Property PolicyStatusCodeDescription As String
            Get
                Return m_PolicyStatusCodeDescription
            End Get
        End Property

        Public ReadOnly Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
        End Property

        Public ReadOnly Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
        End Property

        Public ReadOnly Property TransactionEffectiveDate As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
        End Property

        Public ReadOnly Property TransactionExpirationDate As InsDateTime
            Get
                Return m_TransactionExpirationDate
            End Get
        End Property

        Public ReadOnly Property LineOfBusinessDescription As String
            Get
                Return m_LineOfBusinessDescription
            End Get
        End Property

        Public ReadOnly Property StateDescription As String
            Get
                Return m_StateDescription
            End Get
        End Property

        Public ReadOnly Property TransactionTypeDescription As String
            Get
                Return m_TransactionTypeDescription
            End Get
        End Property

        Public ReadOnly Property TransactionUsersId As Integer
            Get
                Return m_TransactionUsersId
            End Get
        End Property

        Public ReadOnly Property TransactionUsersName As String
            Get
                Return m_TransactionUsersName
            End Get
        End Property

        Public ReadOnly Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Every column except the two user columns must be present, or the DataRow indexer throws.
        ''' Integer columns are converted implicitly, so a DBNull in client_id, policystatuscode_id
        ''' or version_id fails the cast. Date columns are passed as text to
        ''' InsDateTime.InsDateString. The policy number comes from the "policy" column.
        ''' </summary>
        Public Sub ReadFromDataRow(ByVal row As DataRow)
            m_ClientId = row("client_id")
            m_EffectiveDate = InsDateTime.InsDateString(row("eff_date").ToString)
            m_ExpirationDate = InsDateTime.InsDateString(row("exp_date").ToString)
            m_LineOfBusinessDescription = row("lobname").ToString
            m_PolicyNumber = row("policy").ToString()
            m_PolicyStatusCodeDescription = row("statusdscr").ToString
            m_PolicyStatusCodeId = row("policystatuscode_id")
            m_StateDescription = row("statename").ToString
            m_TransactionEffectiveDate = InsDateTime.InsDateString(row("teff_date").ToString)
            m_TransactionExpirationDate = InsDateTime.InsDateString(row("texp_date").ToString)
            m_TransactionTypeDescription = row("transdscr").ToString

            'Possible columns. Dependend if used in "Policy" view or "Parent_Policy" view.
            If row.Table.Columns.Contains("trans_users_id") Then
                ' If the view has no trans_users_id column, the field is not reset and keeps any
                ' earlier value, which is 0 on a fresh object. When the column exists,
                ' Convert.ToInt32 throws on a DBNull value.
                m_TransactionUsersId = Convert.ToInt32(row("trans_users_id"))
            End If

            If row.Table.Columns.Contains("trans_users_name") Then
                m_TransactionUsersName = row("trans_users_name").ToString()
            End If

            ' version_id is required in both views. It uses the same implicit Integer conversion
            ' as the other ids.
            m_VersionId = row("version_id")
        End Sub

        ''' <summary>
        ''' Runs just before writing. Empty or whitespace-only text becomes Nothing, so the member
        ''' is not emitted. For example, a status description of "  " is dropped from the output,
        ''' and OnSerializedMethod then leaves it as "" rather than "  ".
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyStatusCodeDescription) Then m_PolicyStatusCodeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_LineOfBusinessDescription) Then m_LineOfBusinessDescription = Nothing
            If String.IsNullOrWhiteSpace(m_StateDescription) Then m_StateDescription = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionTypeDescription) Then m_TransactionTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_TransactionUsersName) Then m_TransactionUsersName = Nothing

            ' Empty dates are moved to their nothing state before writing. OnSerializedMethod
            ' reverses this with SetToEmpty.
            If m_EffectiveDate.IsEmpty() Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            If m_TransactionEffectiveDate.IsEmpty Then m_TransactionEffectiveDate.SetToNothing()
            If m_TransactionExpirationDate.IsEmpty Then m_TransactionExpirationDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing to undo OnSerializingMethod, so the live object holds String.Empty
        ''' and empty dates again. Any member that OnSerializingMethod nulls must be restored here
        ''' too, or the object stays changed after serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
      Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyStatusCodeDescription Is Nothing Then m_PolicyStatusCodeDescription = String.Empty
            If m_LineOfBusinessDescription Is Nothing Then m_LineOfBusinessDescription = String.Empty
            If m_StateDescription Is Nothing Then m_StateDescription = String.Empty
            If m_TransactionTypeDescription Is Nothing Then m_TransactionTypeDescription = String.Empty
            If m_TransactionUsersName Is Nothing Then m_TransactionUsersName = String.Empty

            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionExpirationDate.IsNothing Then m_TransactionExpirationDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members that were omitted on write arrive as Nothing, and field initializers do not run.
        ''' Resetting them here means a received object matches a freshly read one: empty strings
        ''' and empty dates. The body mirrors OnSerializedMethod, so keep the two in step.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyStatusCodeDescription Is Nothing Then m_PolicyStatusCodeDescription = String.Empty
            If m_LineOfBusinessDescription Is Nothing Then m_LineOfBusinessDescription = String.Empty
            If m_StateDescription Is Nothing Then m_StateDescription = String.Empty
            If m_TransactionTypeDescription Is Nothing Then m_TransactionTypeDescription = String.Empty
            If m_TransactionUsersName Is Nothing Then m_TransactionUsersName = String.Empty

            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TransactionEffectiveDate.IsNothing Then m_TransactionEffectiveDate.SetToEmpty()
            If m_TransactionExpirationDate.IsNothing Then m_TransactionExpirationDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
