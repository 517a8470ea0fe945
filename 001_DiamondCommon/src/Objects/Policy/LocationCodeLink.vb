Imports System.Runtime.Serialization


Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' Defines the relationship between a Policy and a Location Code.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "PolicyLocationCodeLink", "policylocationcodelink_id", "policylocationcodelink_id")> _
    <KnownType(GetType(DepartmentCodeLink))> _
    Public Class LocationCodeLink
        Inherits InsTableObject
        Implements IStatusCode


#Region " Members "

        ''' <summary>
        ''' The ID of the PolicyLocationCodeLink in the database.
        ''' </summary>
        <DataField("policylocationcodelink_id")> _
        <DataMember(Name:="PolicyLocationCodeLinkId", EmitDefaultValue:=False)> _
        Protected m_PolicyLocationCodeLinkId As Integer

        ''' <summary>
        ''' The ID of the Policy associated with the LocationCode.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The ID of the LocationCode associated with the Policy.
        ''' </summary>
        <DataField("locationcode_id")> _
        <DataMember(Name:="LocationCodeId", EmitDefaultValue:=False)> _
        Protected m_LocationCodeId As Integer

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
        ''' LocationCode override.
        ''' </summary>
        <DataField("location_code_override")> _
        <DataMember(Name:="LocationCode", EmitDefaultValue:=False)> _
        Protected m_LocationCode As String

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

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The PolicyLocationCodeLinkId.
        ''' </summary>
        Public Property PolicyLocationCodeLinkId() As Integer
            Get
                ' policylocationcodelink_id is the column the class DataTable attribute names in
                ' both key positions. DepartmentCodeLink carries the same column.
                Return m_PolicyLocationCodeLinkId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyLocationCodeLinkId, value, "PolicyLocationCodeLinkId", True)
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
                ' With EmitDefaultValue False, an id of 0 is left out of the message and reads
                ' back as 0, the same as a member that was never sent.
                SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The LocationCodeId.
        ''' </summary>
        Public Property LocationCodeId() As Integer
            Get
                Return m_LocationCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_LocationCodeId, value, "LocationCodeId", True)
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
                ' False is the default and is not sent, so a receiver cannot tell an explicit
                ' False from an omitted member.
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
        ''' LocationCode override.
        ''' </summary>
        Public Property LocationCode() As String
            Get
                Return m_LocationCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LocationCode, value, "LocationCode", True)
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

#Region " DepartmentCodeLinks "

        ''' <summary>
        ''' A collection of <see cref="DepartmentCodeLink">DepartmentCodeLinks</see> that are associated with this LocationCodeLink.
        ''' </summary>
        <DataMember(Name:="DepartmentCodeLinks", EmitDefaultValue:=False)>
        Public Property DepartmentCodeLinks() As InsCollection(Of DepartmentCodeLink)
            Get
                ' The getter never returns Nothing. The serializer reads this property, so
                ' serializing also creates an empty collection. That collection is then written as
                ' an empty element rather than left out, despite EmitDefaultValue False.
                If m_DepartmentCodeLinks Is Nothing Then
                    m_DepartmentCodeLinks = New InsCollection(Of DepartmentCodeLink)()
                End If
                Return m_DepartmentCodeLinks
            End Get
            Set(ByVal value As InsCollection(Of DepartmentCodeLink))
                ' Nothing may be stored; the next read swaps it for a new empty collection.
                SetFieldValue(Of InsCollection(Of DepartmentCodeLink))(Me.m_DepartmentCodeLinks, value, "DepartmentCodeLinks", True)
            End Set
        End Property
        ''' <summary>
        ''' a collection of DepartmentCodeLinks that are associated with this LocationCodeLink.
        ''' </summary>
        Protected WithEvents m_DepartmentCodeLinks As InsCollection(Of DepartmentCodeLink)

#End Region

#End Region

        ''' <summary>
        ''' This is not a data member, so it is computed on each side and never sent. Example:
        ''' LocationCode "L01" and Description1 "Main Office" give "L01 : Main Office". With both
        ''' empty the result is " : ", since &amp; treats Nothing as an empty string.
        ''' </summary>
        Public ReadOnly Property CodeDescriptionCombined() As String
            Get
                Return Me.LocationCode & " : " & Me.Description1
            End Get
        End Property


#Region " On Serializing "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="LocationCodeLink"/></para>
        ''' <para>This method is specifically called during serialization.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set empty strings to null for Description / Elements
            If String.IsNullOrWhiteSpace(m_Description1) Then m_Description1 = Nothing
            ' Whitespace-only text such as "   " is nulled too, and with EmitDefaultValue False it
            ' is left out of the message.
            If String.IsNullOrWhiteSpace(m_Description2) Then m_Description2 = Nothing
            If String.IsNullOrWhiteSpace(m_LocationCode) Then m_LocationCode = Nothing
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
            ' After being sent, this instance holds "" rather than Nothing or whitespace in these
            ' three fields.
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_LocationCode Is Nothing Then m_LocationCode = String.Empty
        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="LocationCodeLink"/></para>
        ''' <para>This method is specifically called during deserialization.</para>
        ''' <para>This method is called by WCF when de-serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' reset the nulls to empty strings after deserialization
            If m_Description1 Is Nothing Then m_Description1 = String.Empty
            ' The data contract serializer runs no constructor or initializer, so omitted members
            ' arrive as Nothing. This makes the three fields read as empty strings instead.
            If m_Description2 Is Nothing Then m_Description2 = String.Empty
            If m_LocationCode Is Nothing Then m_LocationCode = String.Empty
        End Sub

#End Region

    End Class

End Namespace
