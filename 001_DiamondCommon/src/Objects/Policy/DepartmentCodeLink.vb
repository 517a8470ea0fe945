Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Defines the relationship between a Policy and a Department Code.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "PolicyDepartmentCodeLink", "policydepartmentcodelink_id", "policydepartmentcodelink_id")> _
    Public Class DepartmentCodeLink
        Inherits InsTableObject
        Implements IStatusCode

#Region " Members "

        ''' <summary>
        ''' The ID of the PolicyDepartmentCodeLink in the database.
        ''' </summary>
        <DataField("policydepartmentcodelink_id")> _
        <DataMember(Name:="PolicyDepartmentCodeLinkId", EmitDefaultValue:=False)> _
        Protected m_PolicyDepartmentCodeLinkId As Integer

        ''' <summary>
        ''' The ID of the Policy associated with the DepartmentCode.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The ID of the DepartmentCode associated with the Policy.
        ''' </summary>
        <DataField("departmentcode_id")> _
        <DataMember(Name:="DepartmentCodeId", EmitDefaultValue:=False)> _
        Protected m_DepartmentCodeId As Integer

        ''' <summary>
        ''' True if the override fields should be populated on the Policy.
        ''' </summary>
        <DataField("use_override_fields")> _
        <DataMember(Name:="UseOverrideFields", EmitDefaultValue:=False)> _
        Protected m_UseOverrideFields As Boolean

        ''' <summary>
        ''' Description1 override.
        ''' </summary>
        <DataField("dscr_1_override")> _
        <DataMember(Name:="Description1", EmitDefaultValue:=False)> _
        Protected m_Description1 As String

        ''' <summary>
        ''' Description2 override.
        ''' </summary>
        <DataField("dscr_2_override")> _
        <DataMember(Name:="Description2", EmitDefaultValue:=False)> _
        Protected m_Description2 As String

        ''' <summary>
        ''' DepartmentCode override.
        ''' </summary>
        <DataField("department_code_override")> _
        <DataMember(Name:="DepartmentCode", EmitDefaultValue:=False)> _
        Protected m_DepartmentCode As String

        ''' <summary>
        ''' PrintCode override.
        ''' </summary>
        <DataField("print_code_override")> _
        <DataMember(Name:="PrintCode", EmitDefaultValue:=False)> _
        Protected m_PrintCode As String

        ''' <summary>
        ''' The DetailCodeStatusId override.
        ''' </summary>
        <DataField("detailstatuscode_id")> _
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> _
        Protected m_DetailStatusCodeId As Integer

        ''' <summary>
        ''' The LocationCodeLinkId override.
        ''' </summary>
        <DataField("policylocationcodelink_id")> _
        <DataMember(Name:="PolicyLocationCodeLinkId", EmitDefaultValue:=False)> _
        Protected m_PolicyLocationCodeLinkId As Integer

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The PolicyDepartmentCodeLinkId.
        ''' </summary>
        Public Property PolicyDepartmentCodeLinkId() As Integer
            Get
                Return m_PolicyDepartmentCodeLinkId
            End Get
            Set(ByVal value As Integer)
                ' policydepartmentcodelink_id is the column the class DataTable attribute names in
                ' both key positions.
                SetFieldValue(Of Integer)(m_PolicyDepartmentCodeLinkId, value, "PolicyDepartmentCodeLinkId", True)
            End Set
        End Property

        ''' <summary>
        ''' The PolicyId.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                ' With EmitDefaultValue False, an id of 0 is left out of the WCF message and reads
                ' back as 0, so on the receiving side 0 cannot be told apart from a member that
                ' was never sent.
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The DepartmentCodeId.
        ''' </summary>
        Public Property DepartmentCodeId() As Integer
            Get
                Return m_DepartmentCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DepartmentCodeId, value, "DepartmentCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' True if the override fields should be populated on the Policy.
        ''' </summary>
        Public Property UseOverrideFields() As Boolean
            Get
                Return m_UseOverrideFields
            End Get
            Set(ByVal value As Boolean)
                ' False is the default and is not sent, so a receiver sees False both when it was
                ' set that way and when the member was left out.
                SetFieldValue(Of Boolean)(m_UseOverrideFields, value, "UseOverrideFields", True)
            End Set
        End Property

        ''' <summary>
        ''' Description1 override.
        ''' </summary>
        Public Property Description1() As String
            Get
                Return m_Description1
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description1, value, "Description1", True)
            End Set
        End Property

        ''' <summary>
        ''' Description2 override.
        ''' </summary>
        Public Property Description2() As String
            Get
                Return m_Description2
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description2, value, "Description2", True)
            End Set
        End Property

        ''' <summary>
        ''' DepartmentCode override.
        ''' </summary>
        Public Property DepartmentCode() As String
            Get
                Return m_DepartmentCode
            End Get
            Set(ByVal value As String)
                ' Whitespace-only values here are sent as absent and come back as an empty string.
                ' The serialization callbacks below do this.
                SetFieldValue(Of String)(m_DepartmentCode, value, "DepartmentCode", True)
            End Set
        End Property

        ''' <summary>
        ''' PrintCode override.
        ''' </summary>
        Public Property PrintCode() As String
            Get
                Return m_PrintCode
            End Get
            Set(ByVal value As String)
                ' PrintCode is not touched by the serialization callbacks. Whitespace is sent as
                ' it is, and an omitted value stays Nothing after deserialization.
                SetFieldValue(Of String)(m_PrintCode, value, "PrintCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Id of the DetailCodeStatus identifying the history status of this record.  History status 1 = active.
        ''' </summary>
        ''' <remarks>This property is initialized from and saved to database table field detailstatuscode_id</remarks>
        Public Property StatusCode() As Integer Implements IStatusCode.StatusCode
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal value As Integer)
                ' The name passed is DetailStatusCodeId, which matches the field and the data
                ' member, not the interface property name StatusCode. Keep them in step if either
                ' is renamed.
                SetFieldValue(Of Integer)(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The LocationCodeLinkId override.
        ''' </summary>
        Public Property PolicyLocationCodeLinkId() As Integer
            Get
                Return m_PolicyLocationCodeLinkId
            End Get
            Set(ByVal value As Integer)
                ' Holds the policylocationcodelink_id column, which is the key column of the
                ' LocationCodeLink table object.
                SetFieldValue(Of Integer)(m_PolicyLocationCodeLinkId, value, "PolicyLocationCodeLinkId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is not a data member, so it is computed on each side from the current values and is
        ''' never sent. Example: DepartmentCode "D10" and Description1 "Sales" give "D10 : Sales".
        ''' With both empty the result is " : ", since &amp; treats Nothing as an empty string.
        ''' </summary>
        Public ReadOnly Property CodeDescriptionCombined() As String
            Get
                Return Me.DepartmentCode & " : " & Me.Description1
            End Get
        End Property

#End Region


#Region " On Serializing "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="DepartmentCodeLink"/></para>
        ''' <para>This method is specifically called during serialization.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set empty strings to null for Description / Elements
            If String.IsNullOrWhiteSpace(m_Description1) Then m_Description1 = Nothing
            ' Whitespace-only text such as "   " is nulled too, and with EmitDefaultValue False it
            ' is then left out of the message.
            If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
            If String.IsNullOrWhiteSpace(m_DepartmentCode) Then m_DepartmentCode = Nothing
        End Sub

#End Region

#Region " OnSerialized "

        ''' <summary>
        ''' <para>Called after serialization completes.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' reset the nulls to empty strings after serialization
            If m_Description1 Is Nothing Then m_Description1 = String.Empty
            ' This also turns fields that were Nothing before serializing into empty strings.
            ' After being sent, this instance never holds Nothing or whitespace-only text in these
            ' three fields; "   " ends as "".
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_DepartmentCode Is Nothing Then m_DepartmentCode = String.Empty
        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="DepartmentCodeLink"/></para>
        ''' <para>This method is specifically called during deserialization.</para>
        ''' <para>This method is called by WCF when de-serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' reset the nulls to empty strings after deserialization
            If m_Description1 Is Nothing Then m_Description1 = String.Empty
            ' The data contract serializer runs no constructor or field initializer, so omitted
            ' members arrive as Nothing. This makes the three fields read as empty strings
            ' instead.
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_DepartmentCode Is Nothing Then m_DepartmentCode = String.Empty
        End Sub

#End Region

    End Class

End Namespace
