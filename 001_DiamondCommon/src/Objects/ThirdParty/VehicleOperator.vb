' Adds four coded strings to the Entity base, each exposed through a property whose setter calls
' SetFieldValue. The serializer callbacks turn blank values into Nothing before writing so
' EmitDefaultValue:=False omits them. They restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' No namespace is given, so the serializer derives the contract namespace from the CLR
    ''' namespace.
    ''' </summary>
    <Serializable>
    <DataContract>
    Public Class VehicleOperator
        Inherits Entity

#Region "DataMembers"

        ''' <summary>
        ''' These initializers run on construction but not when the DataContractSerializer creates
        ''' the object, which is why OnDeserializedMethod assigns String.Empty again.
        ''' </summary>
        <DataMember(Name:="ADState", EmitDefaultValue:=False)>
        Protected m_ADState As String = String.Empty

        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Protected m_Code As String = String.Empty

        <DataMember(Name:="DLState", EmitDefaultValue:=False)>
        Protected m_DLState As String = String.Empty

        <DataMember(Name:="Relationship", EmitDefaultValue:=False)>
        Protected m_Relationship As String = String.Empty

#End Region

#Region "Properties"

        Public Property ADState As String
            Get
                Return m_ADState
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ADState, value, "ADState", True)
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Code, value, "Code", True)
            End Set
        End Property

        Public Property DLState As String
            Get
                Return m_DLState
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DLState, value, "DLState", True)
            End Set
        End Property

        Public Property Relationship As String
            Get
                Return m_Relationship
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Relationship, value, "Relationship", True)
            End Set
        End Property

#End Region

#Region "DataContract Serializer Events"

        ''' <summary>
        ''' Whitespace counts as blank, so Code = " " is written as absent and becomes String.Empty
        ''' once OnSerializedMethod runs.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ADState) Then m_ADState = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_DLState) Then m_DLState = Nothing
            If String.IsNullOrWhiteSpace(m_Relationship) Then m_Relationship = Nothing
        End Sub

        ''' <summary>
        ''' Without this, the object would keep Nothing after writing where it started with
        ''' String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ADState Is Nothing Then m_ADState = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_DLState Is Nothing Then m_DLState = String.Empty
            If m_Relationship Is Nothing Then m_Relationship = String.Empty
        End Sub

        ''' <summary>
        ''' Any of the four strings missing from the input stays Nothing after reading; this gives
        ''' it String.Empty, as a new instance would have.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ADState Is Nothing Then m_ADState = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_DLState Is Nothing Then m_DLState = String.Empty
            If m_Relationship Is Nothing Then m_Relationship = String.Empty
        End Sub

#End Region

    End Class
End Namespace
