' Describes one form record as a data contract object. Eight fields each pair a DataField name
' with a DataMember name, and every setter routes through the base SetFieldValue helper. The
' DataTable attribute lists form_id as the only entry in its string array. Three serialization
' hooks drop blank strings from the written output and keep the three string fields non-Nothing in
' memory afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Configuration
<Serializable, _
 DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "Form", "", New String() {"form_id"})> _
Public Class Form
    Inherits InsObject

#Region " Fields "

    ''' <summary>
    ''' Unlike the string fields, FormId gets no handling in the serialization hooks.
    ''' </summary>
    <DataField("form_id")> _
    <DataMember(Name:="FormId", EmitDefaultValue:=False)> _
    Protected m_FormId As IdValue
    ''' <summary>
    ''' The string fields have no initializer, so a new Form reads Nothing for them until they are
    ''' set, loaded or passed through one of the serialization hooks.
    ''' </summary>
    <DataField("form_description")> _
    <DataMember(Name:="FormDescription", EmitDefaultValue:=False)> _
    Protected m_FormDescription As String
    <DataField("form_number")> _
    <DataMember(Name:="FormNumber", EmitDefaultValue:=False)> _
    Protected m_FormNumber As String
    ''' <summary>
    ''' Boolean fields default to False. Under EmitDefaultValue:=False a False flag is left out of
    ''' the output and reads back as False.
    ''' </summary>
    <DataField("fixed")> _
    <DataMember(Name:="Fixed", EmitDefaultValue:=False)> _
    Protected m_Fixed As Boolean
    <DataField("legal_form_name")> _
    <DataMember(Name:="LegalFormName", EmitDefaultValue:=False)> _
    Protected m_LegalFormName As String
    <DataField("active")> _
    <DataMember(Name:="Active", EmitDefaultValue:=False)> _
    Protected m_Active As Boolean
    <DataField("listondec")> _
    <DataMember(Name:="ListOnDec", EmitDefaultValue:=False)> _
    Protected m_ListOnDec As Boolean
    <DataField("formsortgroup_id")> _
    <DataMember(Name:="FormSortGroupId", EmitDefaultValue:=False)> _
    Protected m_FormSortGroupId As Integer

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Instantiates an instance of <see cref="Form">Form</see>.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Each setter passes the field, the value, the property name and True to SetFieldValue rather
    ''' than assigning directly, so that helper's logic applies to every property here.
    ''' </summary>
    Public Overloads Property FormId() As IdValue
        Get
            Return Me.m_FormId
        End Get
        Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(Me.m_FormId, value, "FormId", True)
        End Set
    End Property

    Public Overloads Property FormDescription() As String
        Get
            Return Me.m_FormDescription
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(Me.m_FormDescription, value, "FormDescription", True)
        End Set
    End Property

    Public Overloads Property FormNumber() As String
        Get
            Return Me.m_FormNumber
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(Me.m_FormNumber, value, "FormNumber", True)
        End Set
    End Property

    Public Overloads Property Fixed() As Boolean
        Get
            Return Me.m_Fixed
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_Fixed, value, "Fixed", True)
        End Set
    End Property

    Public Overloads Property LegalFormName() As String
        Get
            Return Me.m_LegalFormName
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(Me.m_LegalFormName, value, "LegalFormName", True)
        End Set
    End Property

    Public Overloads Property Active() As Boolean
        Get
            Return Me.m_Active
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_Active, value, "Active", True)
        End Set
    End Property


    Public Overloads Property ListOnDec() As Boolean
        Get
            Return Me.m_ListOnDec
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_ListOnDec, value, "ListOnDec", True)
        End Set
    End Property

    Public Overloads Property FormSortGroupId() As Integer
        Get
            Return Me.m_FormSortGroupId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_FormSortGroupId, value, "FormSortGroupId", True)
        End Set
    End Property

#End Region

#Region " DataContract Support Methods "


    ''' <summary>
    ''' Just before writing, empty or whitespace-only strings are turned into Nothing so
    ''' EmitDefaultValue:=False drops them. A form number made only of spaces is therefore sent as
    ''' absent.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' String types should not be empty strings.
        If String.IsNullOrWhiteSpace(Me.m_FormDescription) Then
            Me.m_FormDescription = Nothing
        End If

        If String.IsNullOrWhiteSpace(Me.m_FormNumber) Then
            Me.m_FormNumber = Nothing
        End If

        If String.IsNullOrWhiteSpace(Me.m_LegalFormName) Then
            Me.m_LegalFormName = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Right after writing, Nothing is turned into String.Empty. This includes fields that were
    ''' already Nothing before serialization began, because the field has no initializer.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' String types should never return as Nothing.
        If Me.m_FormDescription Is Nothing Then
            Me.m_FormDescription = String.Empty
        End If

        If Me.m_FormNumber Is Nothing Then
            Me.m_FormNumber = String.Empty
        End If

        If Me.m_LegalFormName Is Nothing Then
            Me.m_LegalFormName = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Any string the input omitted is filled with String.Empty. Without this step, omitted members
    ''' would stay Nothing, since deserialization does not run initializers.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' String types should never return as Nothing.
        If Me.m_FormDescription Is Nothing Then
            Me.m_FormDescription = String.Empty
        End If

        If Me.m_FormNumber Is Nothing Then
            Me.m_FormNumber = String.Empty
        End If

        If Me.m_LegalFormName Is Nothing Then
            Me.m_LegalFormName = String.Empty
        End If
    End Sub

#End Region
End Class
End Namespace
