Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ProductExtensibility


    ''' <summary>
    ''' Stored in table ProductExtensionContainerType, keyed by productextensioncontainertype_id.
    ''' The contract members are the private fields, named after their public properties.
    ''' </summary>
    <DataTable("Connection_Company", "ProductExtensionContainerType", "", New String() {"productextensioncontainertype_id"}),
    DataContract(Name:="ProductExtensionContainerType")>
    Public Class ProductExtensionContainerType
        Inherits InsObject

        ''' <summary>
        ''' Saved to and loaded from column dscr; with EmitDefaultValue False, a Nothing value is
        ''' left out of the serialized contract instead of being written as null.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Private m_Description As String

        ''' <summary>
        ''' Maps to column vb_keyword; like the other string fields, it is omitted on serialization
        ''' when Nothing.
        ''' </summary>
        <DataMember(Name:="VBKeyword", EmitDefaultValue:=False), DataField("vb_keyword")>
        Private m_VBKeyword As String

        <DataMember(Name:="CSKeyword", EmitDefaultValue:=False), DataField("cs_keyword")>
        Private m_CSKeyword As String

        ''' <summary>
        ''' Being an Integer, its default is 0, so an unsaved or cloned object serializes with no
        ''' ProductExtensionContainerTypeId element at all, and a reader sees 0 after deserializing.
        ''' </summary>
        <DataMember(Name:="ProductExtensionContainerTypeId", EmitDefaultValue:=False), DataField("productextensioncontainertype_id")>
        Private m_ProductExtensionContainerTypeId As Integer

        ''' <summary>
        ''' The four properties pass values straight to the contract fields with no validation,
        ''' trimming or change tracking, so any value, including Nothing or an empty string, is
        ''' stored as given.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Public Property VBKeyword() As String
            Get
                Return m_VBKeyword
            End Get
            Set(ByVal Value As String)
                m_VBKeyword = Value
            End Set
        End Property

        Public Property CSKeyword() As String
            Get
                Return m_CSKeyword
            End Get
            Set(ByVal Value As String)
                m_CSKeyword = Value
            End Set
        End Property

        ''' <summary>
        ''' This is also the key column named in the DataTable attribute, so two objects with the
        ''' same nonzero value refer to the same row.
        ''' </summary>
        Public Property ProductExtensionContainerTypeId() As Integer
            Get
                Return m_ProductExtensionContainerTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ProductExtensionContainerTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing while Description is unset.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function

        ''' <summary>
        ''' Copies only the three text values, so ProductExtensionContainerTypeId stays 0 in the
        ''' copy.
        ''' </summary>
        Public Function Clone() As ProductExtensionContainerType
            Dim cln As New ProductExtensionContainerType
            ' Sharing the same String references still gives an independent copy because .NET
            ' strings are immutable; assigning a new value on either object leaves the other
            ' unchanged.
            cln.Description = Me.Description
            cln.VBKeyword = Me.VBKeyword
            cln.CSKeyword = Me.CSKeyword
            Return cln
        End Function

    End Class

End Namespace
