' Holds one product extension method record: its name, method body text, comments, interfaces, an
' attribute collection, and ids for status, risk level type, container and extension class. Method
' and MethodContent are set through the inherited SetFieldValue, the other properties assign their
' fields directly, and Comments and Interfaces are bare public fields. The serialization callbacks
' keep Method and MethodContent at String.Empty outside a write. Comments and Interfaces get no
' such handling and start as Nothing.
Imports System.Runtime.Serialization

Namespace Objects.ProductExtensibility
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
     Attributes.DataTable("Connection_Company", "ProductExtensionMethod", "", "productextensionmethod_id")>
    Public Class ProductExtensionMethod
        Inherits InsObject

        Public Sub New()

        End Sub

        <Attributes.DataField("productextensionmethod_id"),
         DataMember(Name:="ProductExtensionMethodId",
                    EmitDefaultValue:=False)>
        Protected m_ProductExtensionMethodId As Integer
        Public Property ProductExtensionMethodId() As Integer
            Get
                Return m_ProductExtensionMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProductExtensionMethodId, value, "ProductExtensionMethodId")
            End Set
        End Property

        <Attributes.DataField("method"),
         DataMember(Name:="Method",
                    EmitDefaultValue:=False)>
        Protected m_Method As String = String.Empty
        Public Property Method() As String
            Get
                Return m_Method
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Method, value, "Method")
            End Set
        End Property

        <Attributes.DataField("method_content"),
         DataMember(Name:="MethodContent",
                    EmitDefaultValue:=False)>
        Protected m_MethodContent As String = String.Empty
        Public Property MethodContent() As String
            Get
                Return m_MethodContent
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MethodContent, value, "MethodContent")
            End Set
        End Property

        ''' <summary>
        ''' Created on first read like ProductExtensionClass.Methods, but the setter stores the
        ''' value directly. Assigning Nothing is allowed, and the next get then replaces it with a
        ''' new empty collection. The field has no DataMember or DataField tag, so attributes are
        ''' not carried in this object's data contract.
        ''' </summary>
        Public Property Attributes() As InsCollection(Of ProductExtensionAttribute)
            Get
                If m_Attributes Is Nothing Then m_Attributes = New InsCollection(Of ProductExtensionAttribute)
                Return m_Attributes
            End Get
            Set(ByVal value As InsCollection(Of ProductExtensionAttribute))
                m_Attributes = value
            End Set
        End Property
        ''' <summary>
        ''' Starts as Nothing; the Attributes getter creates the collection on first use.
        ''' </summary>
        Protected Shadows m_Attributes As InsCollection(Of ProductExtensionAttribute) = Nothing

        <Attributes.DataField("comments"),
         DataMember(Name:="Comments",
                    EmitDefaultValue:=False)>
        Public Comments As String

        <Attributes.DataField("interfaces"),
         DataMember(Name:="Interfaces",
                    EmitDefaultValue:=False)>
        Public Interfaces As String

        <Attributes.DataField("statuscode_id"),
         DataMember(Name:="StatusCodeId",
                    EmitDefaultValue:=False)>
        Protected m_StatusCodeId As Integer

        ''' <summary>
        ''' This setter and the three below set their fields directly and skip SetFieldValue.
        ''' </summary>
        Public Property StatusCodeId() As Integer
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Integer)
                m_StatusCodeId = value
            End Set
        End Property

        <Attributes.DataField("riskleveltype_id"),
         DataMember(Name:="RiskLevelTypeId",
                    EmitDefaultValue:=False)>
        Private m_RiskLevelTypeId As Integer

        Public Property RiskLevelTypeId() As Integer
            Get
                Return m_RiskLevelTypeId
            End Get
            Set(ByVal value As Integer)
                m_RiskLevelTypeId = value
            End Set
        End Property

        <Attributes.DataField("productextensioncontainer_id"),
         DataMember(Name:="ProductExtensionContainerId",
                    EmitDefaultValue:=False)>
        Private m_ProductExtensionContainerId As Integer

        Public Property ProductExtensionContainerId() As Integer
            Get
                Return m_ProductExtensionContainerId
            End Get
            Set(ByVal value As Integer)
                m_ProductExtensionContainerId = value
            End Set
        End Property

        <Attributes.DataField("productextensionclass_id"),
         DataMember(Name:="ProductExtensionClassId",
                    EmitDefaultValue:=False)>
        Private m_ProductExtensionClassId As Integer

        Public Property ProductExtensionClassId() As Integer
            Get
                Return m_ProductExtensionClassId
            End Get
            Set(ByVal value As Integer)
                m_ProductExtensionClassId = value
            End Set
        End Property

        ''' <summary>
        ''' Returns Method, which stays String.Empty rather than Nothing outside a write.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Method
        End Function

        ''' <summary>
        ''' Only Method and MethodContent are cleared to Nothing here. A blank Comments or
        ''' Interfaces value such as "" is not Nothing, so it is still written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Method) Then
                m_Method = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MethodContent) Then
                m_MethodContent = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after the write so that ToString does not go on returning Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Method Is Nothing Then
                m_Method = String.Empty
            End If
            If m_MethodContent Is Nothing Then
                m_MethodContent = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After a read, a missing Method or MethodContent becomes String.Empty, while a missing
        ''' Comments or Interfaces stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Method Is Nothing Then
                m_Method = String.Empty
            End If
            If m_MethodContent Is Nothing Then
                m_MethodContent = String.Empty
            End If
        End Sub
    End Class
End Namespace
