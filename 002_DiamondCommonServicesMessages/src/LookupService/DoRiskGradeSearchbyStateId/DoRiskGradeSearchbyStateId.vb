Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Lookup
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace LookupService.DoRiskGradeSearchbyStateId
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SearchText", EmitDefaultValue:=False)> _
        Private m_SearchText As String

        ''' <summary>
        ''' The enum's zero member is omitted from the message and reads back as zero.
        ''' </summary>
        <DataMember(Name:="SearchType", EmitDefaultValue:=False)> _
        Private m_SearchType As RiskGradeSelectionType

        ''' <summary>
        ''' The wire name is State_Id while the property is StateId. The other side matches the name
        ''' in the attribute, so it cannot be renamed along with the property.
        ''' </summary>
        <DataMember(Name:="State_Id", EmitDefaultValue:=False)> _
        Private m_StateId As Integer

        Public Property SearchText() As String
            Set(ByVal Value As String)
                m_SearchText = Value
            End Set
            Get
                Return m_SearchText
            End Get
        End Property

        Public Property SearchType() As RiskGradeSelectionType
            Set(ByVal Value As RiskGradeSelectionType)
                m_SearchType = Value
            End Set
            Get
                Return m_SearchType
            End Get
        End Property

        Public Property StateId() As Integer
            Set(ByVal Value As Integer)
                m_StateId = Value
            End Set
            Get
                Return m_StateId
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        ''' <summary>
        ''' Blank or whitespace SearchText is set to Nothing so it is left out of the request.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_SearchText) Then m_SearchText = Nothing
        End Sub

        ''' <summary>
        ''' After writing, SearchText is reset to String.Empty. Whitespace-only text is not kept.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_SearchText Is Nothing Then m_SearchText = String.Empty
        End Sub

        ''' <summary>
        ''' A missing SearchText arrives as Nothing and becomes String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_SearchText Is Nothing Then m_SearchText = String.Empty
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' KnownType registers RiskGradeLookup with the serializer for the collection's items.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(RiskGradeLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' There is no setter, so the serializer fills this field directly. When the element is
        ''' absent, the field stays Nothing until the getter first runs.
        ''' </summary>
        <DataMember(Name:="RiskGradeLookups", EmitDefaultValue:=False)> _
        Private m_RiskGradeLookups As InsCollection(Of RiskGradeLookup)

        Public ReadOnly Property RiskGradeLookups() As InsCollection(Of RiskGradeLookup)
            Get
                ' Created on first read, so callers always get a collection. An empty collection
                ' is not Nothing and is written as an empty element, because EmitDefaultValue
                ' False leaves out only Nothing.
                If m_RiskGradeLookups Is Nothing Then
                    m_RiskGradeLookups = New InsCollection(Of RiskGradeLookup)
                End If
                Return m_RiskGradeLookups
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Collection preferences - The default behavior for empty collections will be to decorate the data contract with EmitDefaultValue = False.  If a serialized 
            'instance of the response object that reflects a different value for the EmitDefaultValue decoration for any collection object in the ResponseData object, 
            'modify the behavior here.
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Collection preferences - The default behavior for empty collections will be to decorate the data contract with EmitDefaultValue = False.  If a serialized 
            'instance of the response object that reflects a different value for the EmitDefaultValue decoration for any collection object in the ResponseData object, 
            'modify the behavior here.
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Collection preferences - The default behavior for empty collections will be to decorate the data contract with EmitDefaultValue = False.  If a serialized 
            'instance of the response object that reflects a different value for the EmitDefaultValue decoration for any collection object in the ResponseData object, 
            'modify the behavior here.
        End Sub

#End Region
    End Class

    <MessageContract(WrapperName:="DoRiskGradeSearchbyStateId.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DoRiskGradeSearchbyStateId.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
