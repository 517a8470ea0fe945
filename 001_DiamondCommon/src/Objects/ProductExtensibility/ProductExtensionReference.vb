' Records one product extension reference by name and description, with an id and a status code.
' Name and description are set through the inherited SetFieldValue and start as String.Empty,
' while the status setter writes its field directly. Around a data contract write, blank names or
' descriptions become Nothing so EmitDefaultValue:=False omits them, and they are restored to
' String.Empty afterwards. After a read, any missing one is set to String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.ProductExtensibility
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     Attributes.DataTable("Connection_Company", "ProductExtensionReference", "", "productextensionreference_id")>
    Public Class ProductExtensionReference
        Inherits InsObject

        Public Sub New()

        End Sub

        <Attributes.DataField("productextensionreference_id"),
         DataMember(Name:="ProductExtensionReferenceId",
                    EmitDefaultValue:=False)>
        Protected m_ProductExtensionReferenceId As Integer
        Public Property ProductExtensionReferenceId() As Integer
            Get
                Return m_ProductExtensionReferenceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProductExtensionReferenceId, value, "ProductExtensionReferenceId")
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

        <Attributes.DataField("name"),
         DataMember(Name:="Name",
                    EmitDefaultValue:=False)>
        Protected m_Name As String = String.Empty
        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Name, value, "Name")
            End Set
        End Property

        <Attributes.DataField("statuscode_id"),
         DataMember(Name:="StatusCodeId",
                    EmitDefaultValue:=False)>
        Protected m_StatusCodeId As Integer

        ''' <summary>
        ''' Assigns the field directly instead of going through SetFieldValue as the other setters
        ''' here do.
        ''' </summary>
        Public Property StatusCodeId() As Integer
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Integer)
                m_StatusCodeId = value
            End Set
        End Property

        ''' <summary>
        ''' Returns Name, which is String.Empty rather than Nothing outside a write.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name()
        End Function

        ''' <summary>
        ''' Blank name or description values become Nothing just before the write so they are
        ''' omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Blank values such as "  " come back here as "", not as their original whitespace.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Needed because a read runs neither the constructor nor the String.Empty initializers.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
        End Sub
    End Class
End Namespace
