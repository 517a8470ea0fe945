Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace LookupService.LoadRecentQuickLookupList
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' KnownType registers QuickLookup with the serializer for the list items.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(QuickLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' RecentList is sent only when it is not Nothing. An empty collection is still written as
        ''' an empty element.
        ''' </summary>
        <DataMember(Name:="RecentList", EmitDefaultValue:=False)> _
        Private m_RecentList As InsCollection(Of QuickLookup)

        ''' <summary>
        ''' Nothing here replaces Nothing, so RecentList is Nothing on the receiver when the sender
        ''' left it unset. Callers must check it before use.
        ''' </summary>
        Public Property RecentList() As InsCollection(Of QuickLookup)
            Set(ByVal Value As InsCollection(Of QuickLookup))
                m_RecentList = Value
            End Set
            Get
                Return m_RecentList
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        ''' <summary>
        ''' No step changes RecentList. An empty list reaches the receiver as empty, and a missing
        ''' list as Nothing.
        ''' </summary>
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

    <MessageContract(WrapperName:="LoadRecentQuickLookupList.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadRecentQuickLookupList.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
