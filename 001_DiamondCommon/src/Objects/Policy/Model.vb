Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Namespace Objects.Policy

    '''<summary>
    '''Class to retrieve a model.
    '''</summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "Model")>
    <DataTable("COnnection_Company", "Model", "", "model_id")>
    Public Class Model
        Inherits InsObject

#Region " Constructor "
        ''' <summary>
        ''' Only objects built in code pass through here. Deserialized ones get "" from
        ''' OnDeserializedMethod instead.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_Model = String.Empty
        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' <para>Gets or sets the ModelId member.</para>
        ''' <para>Maps to db field model_id of type: INTEGER.</para>
        ''' </summary>
        Public Property ModelId() As Integer
            Get
                Return m_ModelId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ModelId, value, "ModelId", True)
            End Set
        End Property
        <DataField("model_id")>
        <DataMember(Name:="ModelId", EmitDefaultValue:=False)>
        Protected m_ModelId As Integer

        ''' <summary>
        ''' <para>Gets or sets the Model member.</para>
        ''' <para>Maps to db field model of type: VARCHAR.</para>
        ''' </summary>
        Public Property hpc() As String
            Get
                ' hpc is backed by m_Model. The name passed to SetFieldValue, the DataMember name
                ' and the db field are all Model, not hpc.
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property
        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Protected m_Model As String

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Called by serializer before serializing; coerce empty strings to null
        ''' </summary>
        ''' <remarks>This reduces a large amount of unnecessary empty attributes and nodes from appearing in the serialized xml</remarks>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text is nulled and omitted, then OnSerializedMethod sets it to "",
            ' so "  " reads "" after any serialization.
            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Called at end of serialization to restore empty strings from JSON serialization prep
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Called at end of deserialization to restore empty strings from JSON serialization prep
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A missing Model member arrives as Nothing because the constructor does not run
            ' during deserialization.
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
        End Sub
#End Region
    End Class
End Namespace
