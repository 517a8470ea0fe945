Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' The attributes of a web configuration object, keyed by attribute name. Names are compared
    ''' ignoring case, as markup attribute names are, and enumeration keeps the order of adding.
    ''' </summary>
    <Serializable(), CollectionDataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", ItemName:="Attribute", KeyName:="Name", ValueName:="WebAttribute")>
    Public Class WebAttributeDictionary
        Inherits Dictionary(Of String, WebAttribute)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' The attributes as a collection, in the dictionary's order. The collection holds the
        ''' same WebAttribute instances.
        ''' </summary>
        Public Function ToInsCollection() As InsCollection(Of WebAttribute)
            Dim attributes As New InsCollection(Of WebAttribute)
            For Each attribute As WebAttribute In Values
                attributes.Add(attribute)
            Next
            Return attributes
        End Function

        ''' <summary>
        ''' The first attribute, in the dictionary's order, that meets the condition, or Nothing.
        ''' </summary>
        Public Function ItemByKey(condition As Func(Of WebAttribute, Boolean)) As WebAttribute
            Return Values.FirstOrDefault(condition)
        End Function

        Public Function Filter(condition As Func(Of WebAttribute, Boolean)) As IEnumerable(Of WebAttribute)
            Return Values.Where(condition).ToList()
        End Function

        ''' <summary>
        ''' Builds a dictionary from an attribute collection, as the Children entries hand one
        ''' back. A later attribute of the same name replaces an earlier one.
        ''' </summary>
        Public Shared Narrowing Operator CType(attributes As InsCollection(Of WebAttribute)) As WebAttributeDictionary
            If attributes Is Nothing Then Return Nothing
            Dim dictionary As New WebAttributeDictionary
            For Each attribute As WebAttribute In attributes
                If attribute IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(attribute.Name) Then dictionary(attribute.Name) = attribute
            Next
            Return dictionary
        End Operator

    End Class
End Namespace
