' Describes one namespace import (an optional alias plus a namespace), along with its description,
' status code and assembly and container ids. GetImport joins the alias and namespace into an
' import clause, and both ToString and Equals are built on it. The three serialization callbacks
' keep the alias, namespace and description at String.Empty outside a write and drop blank ones
' from written data.
Imports System.Runtime.Serialization


Namespace Objects.ProductExtensibility
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     Attributes.DataTable("Connection_Company", "ProductExtensionImport", "", "productextensionimport_id")>
    Public Class ProductExtensionImport
        Inherits InsObject

        Public Sub New()

        End Sub

        <Attributes.DataField("productextensionimport_id"),
         DataMember(Name:="ProductExtensionImportId",
                    EmitDefaultValue:=False)>
        Protected m_ProductExtensionImportId As Integer
        Public Property ProductExtensionImportId() As Integer
            Get
                Return m_ProductExtensionImportId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProductExtensionImportId, value, "ProductExtensionImportId")
            End Set
        End Property

        <Attributes.DataField("dscr"),
         DataMember(Name:="Description",
                    EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        <Attributes.DataField("alias"),
         DataMember(Name:="ImportAlias",
                    EmitDefaultValue:=False)>
        Protected m_ImportAlias As String = String.Empty
        Public Property ImportAlias() As String
            Get
                Return m_ImportAlias
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportAlias, value, "ImportAlias")
            End Set
        End Property

        <Attributes.DataField("name_space"),
         DataMember(Name:="ImportNamespace",
                    EmitDefaultValue:=False)>
        Protected m_ImportNamespace As String = String.Empty
        Public Property ImportNamespace() As String
            Get
                Return m_ImportNamespace
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ImportNamespace, value, "ImportNamespace")
            End Set
        End Property

        <Attributes.DataField("statuscode_id"),
         DataMember(Name:="StatusCodeId",
                    EmitDefaultValue:=False)>
        Public m_StatusCodeId As Integer

        <Attributes.DataField("productextensionassembly_id"),
         DataMember(Name:="ProductExtensionAssemblyId",
                    EmitDefaultValue:=False)>
        Public ProductExtensionAssemblyId As Integer

        <Attributes.DataField("productextensioncontainer_id"),
         DataMember(Name:="ProductExtensionContainerId",
                    EmitDefaultValue:=False)>
        Public ProductExtensionContainerId As Integer

        ''' <summary>
        ''' Alias "IO" with namespace "System.IO" gives "IO = System.IO", and an empty alias gives
        ''' "System.IO". A whitespace alias " " has nonzero length and is still written, giving "  =
        ''' System.IO". ImportAlias must not be Nothing, since its Length is read.
        ''' </summary>
        Public Function GetImport() As String
            Dim sb = New System.Text.StringBuilder()
            If Me.ImportAlias.Length > 0 Then
                sb.Append(Me.ImportAlias)
                sb.Append(" = ")
            End If
            sb.Append(Me.ImportNamespace)
            Return sb.ToString()
        End Function

        Public Overrides Function ToString() As String
            Return GetImport()
        End Function

        ''' <summary>
        ''' Two imports match when this one's alias is non-blank and equal to the other's, whatever
        ''' their namespaces, so alias "X" on "System.Text" equals alias "X" on "System.IO".
        ''' Otherwise the full GetImport strings decide, so two unaliased "System.IO" imports match.
        ''' Anything that is not a ProductExtensionImport, Nothing included, gives False. Strings
        ''' are compared with VB's =, so case handling follows the Option Compare setting.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim result = False
            If TypeOf obj Is ProductExtensionImport Then
                Dim comparisonObj = DirectCast(obj, ProductExtensionImport)
                If Not String.IsNullOrWhiteSpace(Me.ImportAlias) AndAlso Me.ImportAlias = comparisonObj.ImportAlias Then
                    result = True
                Else
                    result = Me.GetImport = comparisonObj.GetImport
                End If
            End If
            Return result
        End Function

        ''' <summary>
        ''' A blank alias, namespace or description becomes Nothing just before a write, so
        ''' EmitDefaultValue:=False omits it.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ImportAlias) Then
                m_ImportAlias = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ImportNamespace) Then
                m_ImportNamespace = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after the write. GetImport and Equals read ImportAlias.Length and
        ''' would throw if the alias were left Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_ImportAlias Is Nothing Then
                m_ImportAlias = String.Empty
            End If
            If m_ImportNamespace Is Nothing Then
                m_ImportNamespace = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A read leaves missing members as Nothing because initializers do not run. Resetting them
        ''' keeps GetImport and ToString usable on deserialized imports.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_ImportAlias Is Nothing Then
                m_ImportAlias = String.Empty
            End If
            If m_ImportNamespace Is Nothing Then
                m_ImportNamespace = String.Empty
            End If
        End Sub

    End Class
End Namespace
