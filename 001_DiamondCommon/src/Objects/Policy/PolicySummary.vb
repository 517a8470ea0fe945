' Carries one policy summary entry as a serializable data contract: text, date, integer, decimal
' and flag values, each kept in a field tagged with a DataMember name and mostly a DataField name.
' Each field is exposed through a property whose setter hands the new value to the inherited
' SetFieldValue instead of assigning it. Three serialization callbacks wrap every DataContract
' write and read. Blank strings become Nothing just before writing, so EmitDefaultValue:=False
' drops them. They are set back to empty strings after the write and after a read, so code using
' the object sees empty text rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' With EmitDefaultValue:=False on every member, a field left at its type default (Nothing, 0,
    ''' False, 0D or Date.MinValue) is omitted from the output, and a reader leaves that member at
    ''' the same default, so an Id1 of 0 and a missing Id1 read back alike.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class PolicySummary

        Inherits InsObject

        ''' <summary>
        ''' The DataField and DataMember names differ: this field is 'category' in one and Category
        ''' in the other, ChangeDate is 'date' and PolicyNumber is 'policy'. A rename has to be made
        ''' in the right attribute.
        ''' </summary>
        <DataField("category"), DataMember(Name:="Category", EmitDefaultValue:=False)> _
        Protected m_Category As System.String

        <DataField("date"), DataMember(Name:="ChangeDate", EmitDefaultValue:=False)> _
        Protected m_ChangeDate As Date

        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As System.String

        <DataField("group"), DataMember(Name:="Group", EmitDefaultValue:=False)> _
        Protected m_Group As System.String

        <DataField("id1"), DataMember(Name:="Id1", EmitDefaultValue:=False)> _
        Protected m_Id1 As Integer

        <DataField("id2"), DataMember(Name:="Id2", EmitDefaultValue:=False)> _
        Protected m_Id2 As Integer

        <DataField("id3"), DataMember(Name:="Id3", EmitDefaultValue:=False)> _
        Protected m_Id3 As Integer

        <DataField("id4"), DataMember(Name:="Id4", EmitDefaultValue:=False)> _
        Protected m_Id4 As Integer

        <DataField("policy"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As System.String

        <DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As System.String

        <DataField("type"), DataMember(Name:="Type", EmitDefaultValue:=False)> _
        Protected m_Type As System.String

        <DataField("user"), DataMember(Name:="User", EmitDefaultValue:=False)> _
        Protected m_User As System.String

        ''' <summary>
        ''' Checked and ChangeDateString carry only a DataMember, with no DataField, unlike the
        ''' other fields here.
        ''' </summary>
        <DataMember(Name:="Checked", EmitDefaultValue:=False)> _
        Protected m_Checked As Boolean

        ''' <summary>
        ''' The ChangeDateString property below does not read this field; it computes its text from
        ''' ChangeDate, and the callbacks only switch this field between Nothing and an empty
        ''' string.
        ''' </summary>
        <DataMember(Name:="ChangeDateString", EmitDefaultValue:=False)> _
        Protected m_ChangeDateString As System.String

        <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal

        <DataField("balance"), DataMember(Name:="Balance", EmitDefaultValue:=False)> _
        Protected m_Balance As Decimal

        <DataField("teff_date"), DataMember(Name:="TEffDate", EmitDefaultValue:=False)> _
        Protected m_TEffDate As Date

        <DataField("transreason_dscr"), DataMember(Name:="TransReason", EmitDefaultValue:=False)> _
        Protected m_TransReason As System.String

        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        Public Property Category() As System.String
            Get
                Return m_Category
            End Get
            Set(ByVal value As System.String)
                ' Each setter passes the backing field, the new value, the property name and True
                ' to SetFieldValue rather than writing the field itself, so a new property should
                ' follow the same pattern to get the same handling.
                SetFieldValue(Of String)(m_Category, value, "Category", True)
            End Set
        End Property

        Public Property ChangeDate() As Date
            Get
                Return m_ChangeDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_ChangeDate, value, "ChangeDate", True)
            End Set
        End Property

        Public Property Description() As System.String
            Get
                Return m_Description
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Brackets escape Group because it is a Visual Basic keyword; callers still use the name
        ''' Group.
        ''' </summary>
        Public Property [Group]() As System.String
            Get
                Return m_Group
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_Group, value, "Group", True)
            End Set
        End Property

        Public Property Id1() As Integer
            Get
                Return m_Id1
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Id1, value, "Id1", True)
            End Set
        End Property

        Public Property Id2() As Integer
            Get
                Return m_Id2
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Id2, value, "Id2", True)
            End Set
        End Property

        Public Property Id3() As Integer
            Get
                Return m_Id3
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Id3, value, "Id3", True)
            End Set
        End Property

        Public Property Id4() As Integer
            Get
                Return m_Id4
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Id4, value, "Id4", True)
            End Set
        End Property

        Public Property PolicyNumber() As System.String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property Status() As System.String
            Get
                Return m_Status
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property Type() As System.String
            Get
                Return m_Type
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_Type, value, "Type", True)
            End Set
        End Property

        Public Property User() As System.String
            Get
                Return m_User
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_User, value, "User", True)
            End Set
        End Property

        Public Property Checked() As Boolean
            Get
                Return m_Checked
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Checked, value, "Checked", True)
            End Set
        End Property

        ''' <summary>
        ''' Computed on every call: .Date sets the time of ChangeDate to midnight, and ToString
        ''' formats the result with the current culture's default DateTime format, so in cultures
        ''' such as en-US the text still ends with a midnight time. A ChangeDate left at
        ''' Date.MinValue yields the formatted minimum date, not an empty string.
        ''' </summary>
        Public ReadOnly Property ChangeDateString() As String
            Get
                Return Me.ChangeDate.Date.ToString()
            End Get
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
            End Set
        End Property

        Public Property Balance() As Decimal
            Get
                Return m_Balance
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Balance, value, "Balance", True)
            End Set
        End Property

        Public Property TEffDate() As Date
            Get
                Return m_TEffDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(m_TEffDate, value, "TEffDate", True)
            End Set
        End Property

        Public Property TransReason() As System.String
            Get
                Return m_TransReason
            End Get
            Set(ByVal value As System.String)
                SetFieldValue(Of String)(m_TransReason, value, "TransReason", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

#Region " Serialization Handlers "

        ''' <summary>
        ''' Runs just before a DataContract write: each empty or whitespace-only string field
        ''' becomes Nothing, so EmitDefaultValue:=False leaves it out instead of writing blank text.
        ''' Only string fields are touched; numbers, dates and flags are omitted only when they hold
        ''' their type defaults.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Category) Then m_Category = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Group) Then m_Group = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_User) Then m_User = Nothing
            If String.IsNullOrWhiteSpace(m_ChangeDateString) Then m_ChangeDateString = Nothing
            If String.IsNullOrWhiteSpace(m_TransReason) Then m_TransReason = Nothing
        End Sub

        ''' <summary>
        ''' Runs right after the write and turns each Nothing back into String.Empty. The original
        ''' text is not kept, so a Status of three spaces comes out of a save as an empty string.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Category Is Nothing Then m_Category = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Group Is Nothing Then m_Group = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_ChangeDateString Is Nothing Then m_ChangeDateString = String.Empty
            If m_TransReason Is Nothing Then m_TransReason = String.Empty
        End Sub

        ''' <summary>
        ''' Members absent from the input, including those dropped by OnSerializingMethod, stay
        ''' Nothing because the DataContract serializer runs no constructors or field initializers.
        ''' This replaces them with empty strings, so a read object has the same shape as one just
        ''' written.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Category Is Nothing Then m_Category = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Group Is Nothing Then m_Group = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_User Is Nothing Then m_User = String.Empty
            If m_ChangeDateString Is Nothing Then m_ChangeDateString = String.Empty
            If m_TransReason Is Nothing Then m_TransReason = String.Empty
        End Sub

#End Region

    End Class
End Namespace
