' Carries one extension class record: its id, name, description, base class, a comma-separated
' interface list, a status code and a ProductExtensionMethod collection that is created on first
' read. Each scalar field carries both a DataField column name and a DataMember name, and most
' setters go through the inherited SetFieldValue. GetInterfaces turns the stored interface text
' into an array. Three serialization callbacks keep the four string fields at String.Empty
' whenever no write is in progress, while letting blank ones be left out of written data.
Imports System.Runtime.Serialization

Namespace Objects.ProductExtensibility
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     Attributes.DataTable("Connection_Company", "ProductExtensionClass", "", "productextensionclass_id")>
    Public Class ProductExtensionClass
        Inherits InsObject

        ''' <summary>
        ''' Data contract reads run neither this constructor nor the field initializers, which is
        ''' why OnDeserializedMethod has to restore the empty-string defaults.
        ''' </summary>
        Public Sub New()

        End Sub

        <Attributes.DataField("productextensionclass_id"),
         DataMember(Name:="ProductExtensionClassId",
                    EmitDefaultValue:=False)>
        Protected m_ProductExtensionClassId As Integer
        Public Property ProductExtensionClassId() As Integer
            Get
                Return m_ProductExtensionClassId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProductExtensionClassId, value, "ProductExtensionClassId")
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

        <Attributes.DataField("base_class"),
         DataMember(Name:="BaseClass",
                    EmitDefaultValue:=False)>
        Protected m_BaseClass As String = String.Empty
        Public Property BaseClass() As String
            Get
                Return m_BaseClass
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BaseClass, value, "BaseClass")
            End Set
        End Property

        <Attributes.DataField("interfaces"),
         DataMember(Name:="Interfaces",
                    EmitDefaultValue:=False)>
        Protected m_Interfaces As String = String.Empty
        Public Property Interfaces() As String
            Get
                Return m_Interfaces
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Interfaces, value, "Interfaces")
            End Set
        End Property

        ''' <summary>
        ''' Created on first read, so callers get an empty collection instead of Nothing. The
        ''' backing field has no DataMember or DataField tag, so the methods are not part of this
        ''' object's data contract.
        ''' </summary>
        Public Property Methods() As InsCollection(Of ProductExtensionMethod)
            Get
                If m_Methods Is Nothing Then m_Methods = New InsCollection(Of ProductExtensionMethod)
                Return m_Methods
            End Get
            Set(ByVal value As InsCollection(Of ProductExtensionMethod))
                ' If this call leaves the field Nothing, the next get replaces it with a new empty
                ' collection.
                SetFieldValue(m_Methods, value, "Methods", False)
            End Set
        End Property
        ''' <summary>
        ''' Declared Shadows, so it hides any inherited member named m_Methods.
        ''' </summary>
        Protected Shadows m_Methods As InsCollection(Of ProductExtensionMethod)

        ''' <summary>
        ''' Trims the whole string and splits on commas, but does not trim each piece: "  IA, IB "
        ''' gives {"IA", " IB"}. An empty or all-blank value splits into one blank piece and comes
        ''' back as an empty array, while "," still gives two empty strings. Interfaces must not be
        ''' Nothing, or Trim throws.
        ''' </summary>
        Public Function GetInterfaces() As String()
            Dim rawArray = Me.Interfaces.Trim().Split(","c)
            If rawArray.SafeCount() = 0 OrElse (rawArray.SafeCount() = 1 AndAlso String.IsNullOrEmpty(rawArray(0).Trim())) Then
                Return New String() {}
            Else
                Return rawArray
            End If
        End Function

        <Attributes.DataField("statuscode_id"),
         DataMember(Name:="StatusCodeId",
                    EmitDefaultValue:=False)>
        Protected m_StatusCodeId As Integer

        ''' <summary>
        ''' Unlike most setters here, this one assigns its field directly and does not go through
        ''' SetFieldValue.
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
        ''' Returns Name, which is String.Empty rather than Nothing for a new or deserialized object
        ''' that has no name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name()
        End Function

        ''' <summary>
        ''' Runs just before a write. Turning blank strings such as "   " into Nothing lets
        ''' EmitDefaultValue:=False leave those members out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Name) Then
                m_Name = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_BaseClass) Then
                m_BaseClass = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Interfaces) Then
                m_Interfaces = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write and puts String.Empty back in each field the previous step cleared.
        ''' A value of "   " therefore ends as "", not as its original whitespace.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_BaseClass Is Nothing Then
                m_BaseClass = String.Empty
            End If
            If m_Interfaces Is Nothing Then
                m_Interfaces = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members absent from the input stay Nothing because initializers are skipped on a read.
        ''' This resets each of the four string fields to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_Name Is Nothing Then
                m_Name = String.Empty
            End If
            If m_BaseClass Is Nothing Then
                m_BaseClass = String.Empty
            End If
            If m_Interfaces Is Nothing Then
                m_Interfaces = String.Empty
            End If
        End Sub
    End Class
End Namespace
