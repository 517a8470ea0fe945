' Holds one template row, with protected fields mapped to columns by DataField and to serialized
' members by DataMember. It also exposes the template's status through the IStatusCode interface.
' Setters route every change through the inherited SetFieldValue. The three serialization
' callbacks handle only Name and Description. Blank text is cleared to Nothing before writing so
' that EmitDefaultValue:=False omits it, and both fields are reset to String.Empty after writing
' and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Composer.Objects
    ''' <summary>
    ''' Represents a template record.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Template
        Inherits InsObject
        Implements IStatusCode

        ''' <summary>
        ''' Id of Template
        ''' </summary>
        <DataField("template_id")> _
        <DataMember(Name:="TemplateId", EmitDefaultValue:=False)> _
        Protected m_TemplateId As Integer

        ''' <summary>
        ''' Name of Template
        ''' </summary>
        <DataField("name")> _
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As String

        ''' <summary>
        ''' Description of Template
        ''' </summary>
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String

        ''' <summary>
        ''' Is System Template
        ''' </summary>
        <DataField("is_system_template")> _
        <DataMember(Name:="IsSystemTemplate", EmitDefaultValue:=False)> _
        Protected m_IsSystemTemplate As Boolean

        ''' <summary>
        ''' Customer Id for Template
        ''' </summary>
        <DataField("customer_id")> _
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Protected m_CustomerId As Short

        ''' <summary>
        ''' StatusCode Id of Template
        ''' </summary>
        <DataField("statuscode_id")> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
        Protected m_StatusCodeId As Integer = 1

        ''' <summary>
        ''' TargetProductTypeVersionId
        ''' </summary>
        <DataField("target_producttypeversion_id", True)> _
        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Protected m_TargetProductTypeVersionId As Integer

#Region "Properties"

        ''' <summary>
        ''' Because of EmitDefaultValue:=False, TemplateId and the other non-string members are left
        ''' out of serialized output when they hold 0 or False.
        ''' </summary>
        Public Property TemplateId As Integer
            Get
                Return m_TemplateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TemplateId, value, "TemplateId")
            End Set
        End Property

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Name, value, "Name")
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property IsSystemTemplate As Boolean
            Get
                Return m_IsSystemTemplate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsSystemTemplate, value, "IsSystemTemplate")
            End Set
        End Property

        ''' <summary>
        ''' Short, so customer ids are limited to -32768 to 32767, matching the Short CustomerId in
        ''' DiamondModule.
        ''' </summary>
        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_CustomerId, value, "CustomerId")
            End Set
        End Property

        ''' <summary>
        ''' Implements IStatusCode.StatusCode over m_StatusCodeId and reports the change under
        ''' "StatusCodeId", not the property name. A new instance starts at 1 from the field
        ''' initializer. A deserialized instance whose StatusCodeId member was absent stays at 0,
        ''' since no callback here restores it.
        ''' </summary>
        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatusCodeId, value, "StatusCodeId")
            End Set
        End Property

        Public Property TargetProductTypeVersionId As Integer
            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                ' Passes False as the extra fourth argument to SetFieldValue, unlike the other
                ' setters in this class; its DataField attribute likewise carries a second
                ' argument, True.
                SetFieldValue(m_TargetProductTypeVersionId, value, "TargetProductTypeVersionId", False)
            End Set
        End Property

#End Region


#Region "Serialization Methods"

        ''' <summary>
        ''' Cleans String.Empty values.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only names count as blank, so a name made of spaces is written as absent
            ' and reads back as String.Empty.
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Sets the String.Empty values back.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Without this reset, Name and Description would keep Nothing after every
            ' serialization pass instead of their earlier empty value.
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Sets the String.Empty values back.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Covers data written by OnSerializingMethod above, where a blank Name or Description
            ' was omitted and therefore arrives as Nothing.
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#End Region
    End Class
End Namespace
