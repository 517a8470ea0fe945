' Holds one product type version record as a serializable data contract derived from InsObject,
' covering version numbering, status, customer and audit user ids. Each backing field carries a
' DataField name and a DataMember name and is exposed through a property. Most setters call
' SetFieldValue, three assign the field directly, and BaseProductTypeVersionId uses
' SetFieldValue2. The three serialization callbacks work together on VersionDescription. Blank
' text is dropped to Nothing just before writing and becomes an empty string after writing or
' reading, so after a round trip the property holds text or String.Empty, never Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Composer.Objects
    ''' <summary>
    ''' Marked both Serializable and DataContract; under DataContract only members tagged DataMember
    ''' are written, under the Name given rather than the field name, in the stated namespace.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ProductTypeVersion
        Inherits Global.Diamond.Common.Objects.InsObject

#Region " Class Data "

        ''' <summary>
        ''' Every DataMember here sets EmitDefaultValue False, so a member at its type default is
        ''' left out of the output: an id of 0, a StatusCode of 0 or a Nothing description writes no
        ''' element, and the reader leaves that field at its default.
        ''' </summary>
        <DataField("producttypeversion_id")> _
        <DataMember(Name:="ProductTypeVersionId", EmitDefaultValue:=False)> _
        Protected m_ProductTypeVersionId As Integer

        ''' <summary>
        ''' Byte, so product type ids are limited to 0 through 255; Private, unlike the Protected
        ''' fields, so derived classes reach it only through the property.
        ''' </summary>
        <DataField("producttype_id")>
        <DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)>
        Private m_ProductTypeId As Byte

        <DataField("customer_id")> _
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Protected m_CustomerId As Int16

        <DataField("statuscode_id")> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
        Protected m_StatusCodeId As Common.Enums.StatusCode

        <DataField("version_dscr")> _
        <DataMember(Name:="VersionDescription", EmitDefaultValue:=False)> _
        Protected m_VersionDescription As String

        <DataField("added_by_users_id")> _
        <DataMember(Name:="AddedByUsersId", EmitDefaultValue:=False)> _
        Protected m_AddedByUsersId As Integer

        <DataField("changed_by_users_id")> _
        <DataMember(Name:="ChangedByUsersId", EmitDefaultValue:=False)> _
        Protected m_ChangedByUsersId As Integer

        <DataField("majorminor_version")>
        <DataMember(Name:="MajorMinorVersion", EmitDefaultValue:=False)>
        Private m_MajorMinorVersion As Int16

        <DataField("base_version")>
        <DataMember(Name:="BaseVersion", EmitDefaultValue:=False)>
        Private m_BaseVersion As Int16

        ''' <summary>
        ''' Stored under the DataField name imp_version but serialized as CompanyVersion, so the two
        ''' names differ for this value.
        ''' </summary>
        <DataField("imp_version")>
        <DataMember(Name:="CompanyVersion", EmitDefaultValue:=False)>
        Private m_CompanyVersion As Int16

        <DataField("systemversion_id")>
        <DataMember(Name:="SystemVersionId", EmitDefaultValue:=False)>
        Private m_SystemVersionId As Integer

        ''' <summary>
        ''' Int64, wider than the Int16 version parts around it; like PatchNumber, its setter
        ''' assigns the field directly.
        ''' </summary>
        <DataField("full_version_skey")>
        <DataMember(Name:="FullVersionKey", EmitDefaultValue:=False)>
        Private m_FullVersionKey As Int64

        <DataField("patch_number")>
        <DataMember(Name:="PatchNumber", EmitDefaultValue:=False)>
        Private m_PatchNumber As Int16

        <DataField("base_producttypeversion_id")>
        <DataMember(Name:="BaseProductTypeVersionId", EmitDefaultValue:=False)>
        Protected m_BaseProductTypeVersionId As Integer

#End Region

#Region " Constructors "

#End Region

#Region " Object Properties "
        Public Property ProductTypeVersionId() As Integer
            Get
                Return m_ProductTypeVersionId
            End Get
            Set(ByVal Value As Integer)
                ' Passes the field, the new value, the property name and True; every other
                ' property follows this form except ProductTypeId, FullVersionKey, PatchNumber and
                ' BaseProductTypeVersionId.
                SetFieldValue(m_ProductTypeVersionId, Value, "ProductTypeVersionId", True)
            End Set
        End Property

        Public Property ProductTypeId() As Byte
            Get
                Return m_ProductTypeId
            End Get
            Set(ByVal Value As Byte)
                ' Plain assignment: unlike the SetFieldValue setters, no other call is made when
                ' this value changes, and FullVersionKey and PatchNumber behave the same way.
                m_ProductTypeId = Value
            End Set
        End Property
        Public Property CustomerId() As Int16
            Get
                Return m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                SetFieldValue(m_CustomerId, Value, "CustomerId", True)
            End Set
        End Property

        Public Property StatusCodeId() As Common.Enums.StatusCode
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal Value As Common.Enums.StatusCode)
                SetFieldValue(m_StatusCodeId, Value, "StatusCodeId", True)
            End Set
        End Property

        Public Property VersionDescription() As String
            Get
                Return m_VersionDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Me.m_VersionDescription, value, "VersionDescription", True)
            End Set
        End Property

        Public Property AddedByUsersId() As Integer
            Get
                Return m_AddedByUsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AddedByUsersId, Value, "AddedByUsersId", True)
            End Set
        End Property

        Public Property ChangedByUsersId() As Integer
            Get
                Return m_ChangedByUsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ChangedByUsersId, Value, "ChangedByUsersId", True)
            End Set
        End Property

        Public Property MajorMinorVersion() As Short
            Get
                Return m_MajorMinorVersion
            End Get
            Set(ByVal Value As Short)
                SetFieldValue(m_MajorMinorVersion, Value, "MajorMinorVersion", True)
            End Set
        End Property

        Public Property BaseVersion() As Short
            Get
                Return m_BaseVersion
            End Get
            Set(ByVal Value As Short)
                SetFieldValue(m_BaseVersion, Value, "BaseVersion", True)
            End Set
        End Property

        Public Property CompanyVersion() As Short
            Get
                Return m_CompanyVersion
            End Get
            Set(ByVal Value As Short)
                SetFieldValue(m_CompanyVersion, Value, "CompanyVersion", True)
            End Set
        End Property

        Public Property SystemVersionId() As Integer
            Get
                Return m_SystemVersionId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_SystemVersionId, Value, "SystemVersionId", True)
            End Set
        End Property

        Public Property FullVersionKey() As Int64
            Get
                Return m_FullVersionKey
            End Get
            Set(ByVal Value As Int64)
                m_FullVersionKey = Value
            End Set
        End Property

        Public Property PatchNumber() As Int16
            Get
                Return m_PatchNumber
            End Get
            Set(ByVal Value As Int16)
                m_PatchNumber = Value
            End Set
        End Property

        Public Property BaseProductTypeVersionId() As Integer
            Get
                Return m_BaseProductTypeVersionId
            End Get
            Set(ByVal Value As Integer)
                ' Calls SetFieldValue2 rather than SetFieldValue; it is the only property here
                ' that does so.
                SetFieldValue2(m_BaseProductTypeVersionId, Value, "BaseProductTypeVersionId", True)
            End Set
        End Property


#End Region

        ''' <summary>
        ''' Reports only the id, product type, customer, status and description; version numbers,
        ''' patch and audit ids are left out, and a Nothing description formats as empty text
        ''' between the parentheses.
        ''' </summary>
        Public Overrides Function ToString() As String

            Return String.Format("ProductTypeVersionId({0}), ProductTypeId({1}), CustomerId({2}), StatusCodeId({3}), VersionDescription({4})", _
                    Me.ProductTypeVersionId, _
                    Me.ProductTypeId, _
                    Me.CustomerId, _
                    Me.StatusCodeId, _
                    Me.VersionDescription)
        End Function

#Region "Serialization Hooks"
        ''' <summary>
        ''' Runs just before the object is written; together with EmitDefaultValue False this keeps
        ''' empty or whitespace-only descriptions out of the output entirely.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a description of three spaces becomes Nothing here, so no
            ' VersionDescription element is written for it.
            If (String.IsNullOrWhiteSpace(Me.m_VersionDescription)) Then
                Me.m_VersionDescription = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and restores a string, but the blank original is not put back: three
        ''' spaces before serializing become String.Empty afterwards, and a description that was
        ''' already Nothing becomes String.Empty as well.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (Me.m_VersionDescription Is Nothing) Then
                Me.m_VersionDescription = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' When the incoming data had no VersionDescription, because it was blank or omitted, the
        ''' reader leaves the field Nothing; this turns it into String.Empty so the property returns
        ''' an empty string instead.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (Me.m_VersionDescription Is Nothing) Then
                Me.m_VersionDescription = String.[Empty]
            End If
        End Sub
#End Region

    End Class

End Namespace
