Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace LookupService.QueryForQuickLookupNumber
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Number has no serialization hooks, so Nothing is omitted but empty or whitespace text is
        ''' sent as is.
        ''' </summary>
        <DataMember(Name:="Number", EmitDefaultValue:=False)> _
        Private m_Number As String

        Public Property Number() As String
            Set(ByVal Value As String)
                m_Number = Value
            End Set
            Get
                Return m_Number
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Both QuickLookup classes are registered. They share a name in different namespaces, so each
    ''' is named by its full path.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Common.Objects.Policy.QuickLookup))>
    <KnownType(GetType(Common.Objects.Claims.QuickLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The enum's zero member is omitted and reads back as zero.
        ''' </summary>
        <DataMember(Name:="Type", EmitDefaultValue:=False)> _
        Private m_Type As QuickLookupType

        <DataMember(Name:="PolicyDataItems", EmitDefaultValue:=False)> _
        Private m_PolicyDataItems As InsCollection(Of Common.Objects.Policy.QuickLookup)

        <DataMember(Name:="ClaimsDataItems", EmitDefaultValue:=False)> _
        Private m_ClaimsDataItems As InsCollection(Of Common.Objects.Claims.QuickLookup)

        Public Property Type() As QuickLookupType
            Set(ByVal Value As QuickLookupType)
                m_Type = Value
            End Set
            Get
                Return m_Type
            End Get
        End Property

        Public Property PolicyDataItems() As InsCollection(Of Common.Objects.Policy.QuickLookup)
            Set(ByVal Value As InsCollection(Of Common.Objects.Policy.QuickLookup))
                m_PolicyDataItems = Value
            End Set
            Get
                Return m_PolicyDataItems
            End Get
        End Property

        Public Property ClaimsDataItems() As InsCollection(Of Common.Objects.Claims.QuickLookup)
            Set(ByVal Value As InsCollection(Of Common.Objects.Claims.QuickLookup))
                m_ClaimsDataItems = Value
            End Set
            Get
                Return m_ClaimsDataItems
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        ''' <summary>
        ''' Empty collections are set to Nothing so EmitDefaultValue False leaves them out. Without
        ''' this step, an empty list would still be written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Collection preferences - The default behavior for empty collections will be to decorate the data contract with EmitDefaultValue = False.  If a serialized 
            'instance of the response object that reflects a different value for the EmitDefaultValue decoration for any collection object in the ResponseData object, 
            'modify the behavior here.
            If m_PolicyDataItems IsNot Nothing AndAlso m_PolicyDataItems.Count = 0 Then m_PolicyDataItems = Nothing
            If m_ClaimsDataItems IsNot Nothing AndAlso m_ClaimsDataItems.Count = 0 Then m_ClaimsDataItems = Nothing
        End Sub

        ''' <summary>
        ''' After writing, missing collections are replaced with new empty ones. A collection set to
        ''' Nothing above is not the one put back, so a reference the caller held to the old empty
        ''' list no longer belongs to this object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Collection preferences - The default behavior for empty collections will be to decorate the data contract with EmitDefaultValue = False.  If a serialized 
            'instance of the response object that reflects a different value for the EmitDefaultValue decoration for any collection object in the ResponseData object, 
            'modify the behavior here.
            If m_PolicyDataItems Is Nothing Then m_PolicyDataItems = New InsCollection(Of Common.Objects.Policy.QuickLookup)
            If m_ClaimsDataItems Is Nothing Then m_ClaimsDataItems = New InsCollection(Of Common.Objects.Claims.QuickLookup)
        End Sub

        ''' <summary>
        ''' An omitted collection arrives as Nothing, and this gives the receiver an empty one, so
        ''' neither property is Nothing after receipt.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Collection preferences - The default behavior for empty collections will be to decorate the data contract with EmitDefaultValue = False.  If a serialized 
            'instance of the response object that reflects a different value for the EmitDefaultValue decoration for any collection object in the ResponseData object, 
            'modify the behavior here.
            If m_PolicyDataItems Is Nothing Then m_PolicyDataItems = New InsCollection(Of Common.Objects.Policy.QuickLookup)
            If m_ClaimsDataItems Is Nothing Then m_ClaimsDataItems = New InsCollection(Of Common.Objects.Claims.QuickLookup)
        End Sub

#End Region
    End Class

    <MessageContract(WrapperName:="QueryForQuickLookupNumber.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="QueryForQuickLookupNumber.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
